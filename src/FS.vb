Imports Google.Cloud.Firestore
Imports Google.Cloud.Firestore.V1
Imports Google.Cloud.Storage.V1
Imports Google.Api.Gax.Grpc
Imports Grpc.Auth
Imports Google.Apis.Auth
Imports Google.Apis.Auth.OAuth2
Imports System.Threading.Tasks
Imports Grpc.Core

Module FS
    Public db As FirestoreDb
    Public codeQuery, registerQuery As QuerySnapshot
    Public phoneDoc, studentDoc As DocumentSnapshot
    ''' <summary>
    ''' When fLogin.mainAccount is set, the credential JSON is the literal here. Otherwise it is
    ''' read from the file named by the TESTSTUDENT_CREDENTIALS environment variable. This
    ''' initializer runs on first use of the module, so that variable must point to a readable file
    ''' before any FS member is touched in that mode.
    ''' </summary>
    Public json As String = If(fLogin.mainAccount, "<SERVICE_ACCOUNT_JSON>", IO.File.ReadAllText(Environment.GetEnvironmentVariable("TESTSTUDENT_CREDENTIALS")))
    ''' <summary>
    ''' The project ID follows the same flag as json, so the credentials and the project always
    ''' switch together.
    ''' </summary>
    Public prID As String = If(fLogin.mainAccount, "<PROJECT_ID>", "teststudent-development")

    Public studentQuery, trainingQuery, trainingTypesQuery As QuerySnapshot

    Public app As String = ""

    ''' <summary>
    ''' Call this before anything else here, because every routine reads db. It opens a gRPC channel
    ''' to the default Firestore endpoint, authenticated with the service-account credential, and
    ''' binds the database to prID.
    ''' </summary>
    Sub ConnectDatabase()
        Dim credential As GoogleCredential = GoogleCredential.FromJson(json)

        ' Create a channel that can be shared by all clients
        Dim grpcChannel As Channel = New Channel(
        FirestoreClient.DefaultEndpoint.Host,
        FirestoreClient.DefaultEndpoint.Port,
        credential.ToChannelCredentials())
        ' Create the client that will make the requests on that channel
        Dim client As FirestoreClient = FirestoreClient.Create(grpcChannel)
        ' Create the DB referencing the project and credentials
        db = FirestoreDb.Create(prID, client)
    End Sub

    Public phoneMap As New Dictionary(Of String, Object)
    ''' <summary>
    ''' Looks for a register document that has both this phone and this code. On exactly one match,
    ''' that document is deleted, so a code succeeds only once. Zero matches or several matches
    ''' return False and delete nothing.
    ''' </summary>
    Async Function CheckCode(_name As String, _password As String) As Task(Of Boolean)
        codeQuery = Await db.Collection("register").WhereEqualTo("phone", _name).WhereEqualTo("code", _password).GetSnapshotAsync
        If codeQuery.Count = 1 Then
            Await db.Collection("register").Document(codeQuery.Documents(0).Id).DeleteAsync()
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Checks student, draft and register in that order for the upper-cased value, and stops at the
    ''' first collection with a hit. For example, "ab12" is queried as "AB12". registerQuery keeps
    ''' the last query run, so after True it holds the matching documents.
    ''' </summary>
    Async Function CheckRegisterContains(_register As String) As Task(Of Boolean)
        registerQuery = Await db.Collection("student").WhereEqualTo("register", _register.ToUpper).GetSnapshotAsync
        If registerQuery.Count > 0 Then
            Return True
        End If

        registerQuery = Await db.Collection("draft").WhereEqualTo("register", _register.ToUpper).GetSnapshotAsync
        If registerQuery.Count > 0 Then
            Return True
        End If


        registerQuery = Await db.Collection("register").WhereEqualTo("register", _register.ToUpper).GetSnapshotAsync
        If registerQuery.Count > 0 Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Being an Async Sub, callers cannot await it. It shows one message box per matching document,
    ''' prefixed by the collection name, walking the collections in the same order as
    ''' CheckRegisterContains.
    ''' </summary>
    Async Sub CheckRegisterContainsId(_register As String)
        registerQuery = Await db.Collection("student").WhereEqualTo("register", _register.ToUpper).GetSnapshotAsync
        For Each doc In registerQuery
            MsgBox("student " & doc.Id)
        Next

        registerQuery = Await db.Collection("draft").WhereEqualTo("register", _register.ToUpper).GetSnapshotAsync
        For Each doc In registerQuery
            MsgBox("draft " & doc.Id)
        Next

        registerQuery = Await db.Collection("register").WhereEqualTo("register", _register.ToUpper).GetSnapshotAsync
        For Each doc In registerQuery
            MsgBox("register " & doc.Id)
        Next
    End Sub

    ''' <summary>
    ''' Reads the admin/phone document. If its "available" field reads "False", both forms are
    ''' closed. Otherwise the register button is enabled only when the field reads "True". The phone
    ''' field is returned as text, or a fixed message when the document does not exist.
    ''' </summary>
    Async Function GetRegisterPhone() As Task(Of String)
        phoneDoc = Await db.Collection("admin").Document("phone").GetSnapshotAsync
        If phoneDoc.Exists Then
            phoneMap = phoneDoc.ToDictionary

            ' A Dictionary enumerates Keys and Values in matching order, so a key's index in Keys
            ' selects its value in Values.
            If phoneMap.Values(phoneMap.Keys.ToList.IndexOf("available")).ToString = "False" Then
                MsgBox("Одоогоор бүртгэл хийгдээгүй байгаа тул та дараа бүртгэл идэвхжсэн үед бүртгүүлнэ үү")
                fRegister.Close()
                fLogin.Close()
            Else
                fRegister.btnRegister.Enabled = phoneMap.Values(phoneMap.Keys.ToList.IndexOf("available")).ToString = "True"
            End If

            Return phoneMap.Values(phoneMap.Keys.ToList.IndexOf("phone")).ToString
        Else
            Return "Интернэт холболтоо шалгана уу"
        End If
    End Function

    ''' <summary>
    ''' col records the collection reached by the last lookup in CheckStudent or CheckUserNameExist,
    ''' and SetLast writes into it.
    ''' </summary>
    Public col As String = ""
    ''' <summary>
    ''' Searches student, register and draft in that order and returns 1 on the first collection
    ''' with exactly one username/password match. It returns 0 when no collection matches exactly
    ''' once, and -1 when any query throws. After a 1, studentQuery holds the match and col names
    ''' its collection.
    ''' </summary>
    Async Function CheckStudent(_username As String, _password As String) As Task(Of Integer)
        Try
            col = "student"
            studentQuery = Await db.Collection("student").WhereEqualTo("username", _username).WhereEqualTo("password", _password).GetSnapshotAsync
        Catch ex As Exception
            Return -1
        End Try
        If studentQuery.Count = 1 Then Return 1

        'register
        Try
            col = "register"
            studentQuery = Await db.Collection("register").WhereEqualTo("username", _username).WhereEqualTo("password", _password).GetSnapshotAsync
        Catch ex As Exception
            Return -1
        End Try
        If studentQuery.Count = 1 Then Return 1

        'draft
        Try
            col = "draft"
            studentQuery = Await db.Collection("draft").WhereEqualTo("username", _username).WhereEqualTo("password", _password).GetSnapshotAsync
        Catch ex As Exception
            Return -1
        End Try
        If studentQuery.Count = 1 Then Return 1

        Return 0
    End Function
    
    Public dateMap As Dictionary(Of String, Object)
    ''' <summary>
    ''' Writes a yymmdd integer into the "last" field of studentDoc in collection col, so both must
    ''' be set first. For example, month 3 and day 5 become "03" and "05", giving the two-digit year
    ''' followed by 0305.
    ''' </summary>
    Sub SetLast()
        dateMap = New Dictionary(Of String, Object)
        dateMap.Add("last", CInt(Now.Year.ToString.Substring(2) & Now.Month.ToString("00") & Now.Day.ToString("00")))
        Try
            db.Collection(col).Document(studentDoc.Id).UpdateAsync(dateMap)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when student, register or draft, searched in that order, has exactly one
    ''' document with this username. A failed query also returns True, so the name is treated as
    ''' taken. col is left on the collection last searched.
    ''' </summary>
    Async Function CheckUserNameExist(_username As String) As Task(Of Boolean)
        Try
            col = "student"
            studentQuery = Await db.Collection(col).WhereEqualTo("username", _username).GetSnapshotAsync
        Catch ex As Exception
            Return True
        End Try
        If studentQuery.Count = 1 Then Return True

        'register
        Try
            col = "register"
            studentQuery = Await db.Collection(col).WhereEqualTo("username", _username).GetSnapshotAsync
        Catch ex As Exception
            Return True
        End Try
        If studentQuery.Count = 1 Then Return True

        'draft
        Try
            col = "draft"
            studentQuery = Await db.Collection(col).WhereEqualTo("username", _username).GetSnapshotAsync
        Catch ex As Exception
            Return True
        End Try
        If studentQuery.Count = 1 Then Return True

        Return False
    End Function

    Public trainingSnapshot As QuerySnapshot
    ''' <summary>
    ''' Fills trainingSnapshot with the training documents whose done field is true, and reports
    ''' whether there is at least one.
    ''' </summary>
    Async Function LoadTraining() As Task(Of Boolean)

        trainingSnapshot = Await db.Collection("training").WhereEqualTo("done", True).GetSnapshotAsync

        Return trainingSnapshot.Count > 0
    End Function

End Module
