' Stand-in for the Google.Cloud.Firestore client library, for development and tests on a machine
' that can't reach Firestore. It keeps the whole database in one JSON file, named by the
' environment variable FIRESTORE_DATA ({"collection": {"document id": {"field": value}}}): read at
' FirestoreDb.Create, written after every write. Only the members that TestStudent calls are here.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Linq
Imports System.Threading
Imports System.Threading.Tasks
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Namespace Google.Cloud.Firestore.V1
    Public Class FirestoreClient
        ''' <summary>Where the client would connect; the stand-in never opens the channel.</summary>
        Public Shared ReadOnly Property DefaultEndpoint As New Endpoint With {.Host = "localhost", .Port = 8080}

        ''' <summary>
        ''' Returns a new client and ignores the channel it is given, whereas the real
        ''' FirestoreClient.Create sends its calls over that channel.
        ''' </summary>
        Public Shared Function Create(channel As Object) As FirestoreClient
            Return New FirestoreClient()
        End Function
    End Class

    Public Class Endpoint
        Public Property Host As String
        Public Property Port As Integer
    End Class
End Namespace

Namespace Google.Cloud.Firestore
    Public Class FirestoreDb
        Private ReadOnly file As String
        Friend ReadOnly Data As New Dictionary(Of String, Dictionary(Of String, Dictionary(Of String, Object)))
        Friend ReadOnly Listeners As New List(Of FirestoreChangeListener)

        Private Sub New(file As String)
            Me.file = file
            If file = "" OrElse Not IO.File.Exists(file) Then Return
            ' Dates stay text, as the program writes them.
            Dim reader As New JsonTextReader(New IO.StringReader(IO.File.ReadAllText(file))) With {.DateParseHandling = DateParseHandling.None}
            Dim root = JObject.Load(reader)
            For Each c As JProperty In root.Properties
                Dim docs As New Dictionary(Of String, Dictionary(Of String, Object))
                For Each d As JProperty In CType(c.Value, JObject).Properties
                    docs(d.Name) = CType(FromJson(d.Value), Dictionary(Of String, Object))
                Next
                Data(c.Name) = docs
            Next
        End Sub

        ''' <summary>
        ''' Ignores projectId and client and loads the JSON file named by FIRESTORE_DATA, whereas
        ''' the real FirestoreDb.Create connects to that project through the given client.
        ''' </summary>
        Public Shared Function Create(projectId As String, client As V1.FirestoreClient) As FirestoreDb
            Return New FirestoreDb(Environment.GetEnvironmentVariable("FIRESTORE_DATA"))
        End Function

        Public Function Collection(path As String) As CollectionReference
            Return New CollectionReference(Me, path)
        End Function

        Friend Function Docs(collection As String) As Dictionary(Of String, Dictionary(Of String, Object))
            SyncLock Data
                If Not Data.ContainsKey(collection) Then Data(collection) = New Dictionary(Of String, Dictionary(Of String, Object))
                Return Data(collection)
            End SyncLock
        End Function

        ''' <summary>Runs a change under the lock, saves the file and wakes the listeners.</summary>
        Friend Sub Write(change As Action)
            SyncLock Data
                change()
                If file <> "" Then
                    Dim text = JsonConvert.SerializeObject(Data, Formatting.Indented)
                    IO.File.WriteAllText(file, text)
                End If
            End SyncLock
            Dim all As FirestoreChangeListener()
            SyncLock Listeners
                all = Listeners.ToArray()
            End SyncLock
            For Each l In all
                l.Fire()
            Next
        End Sub

        Friend Shared Function FromJson(t As JToken) As Object
            Select Case t.Type
                Case JTokenType.Object
                    Dim map As New Dictionary(Of String, Object)
                    For Each p As JProperty In CType(t, JObject).Properties
                        map(p.Name) = FromJson(p.Value)
                    Next
                    Return map
                Case JTokenType.Array
                    Return CType(t, JArray).Select(Function(x) FromJson(x)).ToList()
                Case JTokenType.Null
                    Return Nothing
                Case Else
                    Return Normalize(CType(t, JValue).Value)
            End Select
        End Function

        ''' <summary>Stores a value as Firestore returns it: whole numbers as Long, maps and lists copied.</summary>
        Friend Shared Function Normalize(v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is String OrElse TypeOf v Is Boolean Then Return v
            If TypeOf v Is Byte OrElse TypeOf v Is Short OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse
               TypeOf v Is UInteger OrElse TypeOf v Is System.Numerics.BigInteger Then Return CLng(v)
            If TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal Then Return CDbl(v)
            If TypeOf v Is IDictionary Then
                Dim map As New Dictionary(Of String, Object)
                For Each e As DictionaryEntry In CType(v, IDictionary)
                    map(e.Key.ToString) = Normalize(e.Value)
                Next
                Return map
            End If
            If TypeOf v Is IEnumerable Then
                Return CType(v, IEnumerable).Cast(Of Object).Select(Function(x) Normalize(x)).ToList()
            End If
            Return v
        End Function

        Friend Shared Function Same(a As Object, b As Object) As Boolean
            Return JsonConvert.SerializeObject(a) = JsonConvert.SerializeObject(b)
        End Function
    End Class

    Public Class Query
        Protected ReadOnly db As FirestoreDb
        Protected ReadOnly path As String
        Private ReadOnly filters As New List(Of KeyValuePair(Of String, Object))
        Private orderField As String

        Friend Sub New(db As FirestoreDb, path As String)
            Me.db = db
            Me.path = path
        End Sub

        Public Function WhereEqualTo(field As String, value As Object) As Query
            Dim q = Copy()
            q.filters.Add(New KeyValuePair(Of String, Object)(field, FirestoreDb.Normalize(value)))
            Return q
        End Function

        Public Function OrderBy(field As String) As Query
            Dim q = Copy()
            q.orderField = field
            Return q
        End Function

        Private Function Copy() As Query
            Dim q As New Query(db, path)
            q.filters.AddRange(filters)
            q.orderField = orderField
            Return q
        End Function

        Friend Function Run() As QuerySnapshot
            Dim found As New List(Of DocumentSnapshot)
            SyncLock db.Data
                ' Results come in the order the documents were added or loaded, whereas without
                ' OrderBy the real Firestore returns them sorted by document ID.
                For Each d In db.Docs(path)
                    If filters.All(Function(f) d.Value.ContainsKey(f.Key) AndAlso FirestoreDb.Same(d.Value(f.Key), f.Value)) Then
                        found.Add(New DocumentSnapshot(d.Key, d.Value))
                    End If
                Next
            End SyncLock
            If orderField IsNot Nothing Then
                ' Like Firestore, ordering by a field leaves out the documents that lack it.
                found = found.Where(Function(s) s.Map.ContainsKey(orderField)).
                              OrderBy(Function(s) s.Map(orderField), Comparer(Of Object).Create(AddressOf CompareValues)).ToList()
            End If
            Return New QuerySnapshot(found)
        End Function

        Private Shared Function CompareValues(a As Object, b As Object) As Integer
            If TypeOf a Is IComparable AndAlso a.GetType() Is b?.GetType() Then Return CType(a, IComparable).CompareTo(b)
            ' Values of different types, such as a Long and a Double, are compared here as text,
            ' so 10 sorts before 9.5; the real Firestore compares all numbers by value and orders
            ' other types by a fixed type order.
            Return String.CompareOrdinal(Convert.ToString(a), Convert.ToString(b))
        End Function

        Public Function GetSnapshotAsync() As Task(Of QuerySnapshot)
            Return Task.FromResult(Run())
        End Function

        Public Function Listen(callback As Action(Of QuerySnapshot)) As FirestoreChangeListener
            Return New FirestoreChangeListener(db, Function() Run(), Sub(s) callback(CType(s, QuerySnapshot)))
        End Function
    End Class

    Public Class CollectionReference
        Inherits Query

        Friend Sub New(db As FirestoreDb, path As String)
            MyBase.New(db, path)
        End Sub

        Public Function Document(Optional id As String = Nothing) As DocumentReference
            If id Is Nothing Then
                Const chars = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789"
                Dim r As New Random(Guid.NewGuid().GetHashCode())
                id = New String(Enumerable.Range(0, 20).Select(Function(i) chars(r.Next(chars.Length))).ToArray())
            End If
            Return New DocumentReference(db, path, id)
        End Function
    End Class

    Public Class DocumentReference
        Private ReadOnly db As FirestoreDb
        Private ReadOnly path As String
        Public ReadOnly Property Id As String

        Friend Sub New(db As FirestoreDb, path As String, id As String)
            Me.db = db
            Me.path = path
            Me.Id = id
        End Sub

        Private Function Read() As DocumentSnapshot
            SyncLock db.Data
                Dim docs = db.Docs(path)
                Return New DocumentSnapshot(Id, If(docs.ContainsKey(Id), docs(Id), Nothing))
            End SyncLock
        End Function

        Public Function GetSnapshotAsync() As Task(Of DocumentSnapshot)
            Return Task.FromResult(Read())
        End Function

        Public Function SetAsync(documentData As Object) As Task
            ' Only a dictionary can be cast to a document here, whereas the real SetAsync also
            ' takes anonymous types and classes marked FirestoreData.
            Dim map = CType(FirestoreDb.Normalize(documentData), Dictionary(Of String, Object))
            db.Write(Sub() db.Docs(path)(Id) = map)
            Return Task.CompletedTask
        End Function

        ''' <summary>Each key is a field path: "a.b" writes b inside the map a. The document must exist.</summary>
        Public Function UpdateAsync(updates As IDictionary(Of String, Object)) As Task
            Dim missing = False
            db.Write(Sub()
                         Dim docs = db.Docs(path)
                         missing = Not docs.ContainsKey(Id)
                         If missing Then Return
                         For Each u In updates
                             Dim map = docs(Id)
                             Dim parts = u.Key.Split("."c)
                             For Each p In parts.Take(parts.Length - 1)
                                 If Not map.ContainsKey(p) OrElse Not TypeOf map(p) Is Dictionary(Of String, Object) Then map(p) = New Dictionary(Of String, Object)
                                 map = CType(map(p), Dictionary(Of String, Object))
                             Next
                             Dim last = parts.Last()
                             map(last) = Apply(If(map.ContainsKey(last), map(last), Nothing), u.Value)
                         Next
                     End Sub)
            ' A missing document faults the task with InvalidOperationException, whereas the real
            ' client throws an RpcException whose status is NOT_FOUND.
            If missing Then Return Task.FromException(New InvalidOperationException("NOT_FOUND: No document to update: " & path & "/" & Id))
            Return Task.CompletedTask
        End Function

        Public Function UpdateAsync(field As String, value As Object) As Task
            Return UpdateAsync(New Dictionary(Of String, Object) From {{field, value}})
        End Function

        Private Shared Function Apply(old As Object, value As Object) As Object
            If TypeOf value Is FieldValue Then Return CType(value, FieldValue).Apply(old)
            Return FirestoreDb.Normalize(value)
        End Function

        Public Function DeleteAsync() As Task
            db.Write(Sub() db.Docs(path).Remove(Id))
            Return Task.CompletedTask
        End Function

        Public Function Listen(callback As Action(Of DocumentSnapshot)) As FirestoreChangeListener
            Return New FirestoreChangeListener(db, Function() Read(), Sub(s) callback(CType(s, DocumentSnapshot)))
        End Function
    End Class

    Public Class DocumentSnapshot
        Public ReadOnly Property Id As String
        <JsonProperty> Friend ReadOnly Map As Dictionary(Of String, Object)

        Friend Sub New(id As String, map As Dictionary(Of String, Object))
            Me.Id = id
            ' A copy: the snapshot keeps the document as it was when it was read.
            If map IsNot Nothing Then Me.Map = CType(FirestoreDb.Normalize(map), Dictionary(Of String, Object))
        End Sub

        Public ReadOnly Property Exists As Boolean
            Get
                Return Map IsNot Nothing
            End Get
        End Property

        Public Function ToDictionary() As Dictionary(Of String, Object)
            If Map Is Nothing Then Return Nothing
            Return CType(FirestoreDb.Normalize(Map), Dictionary(Of String, Object))
        End Function
    End Class

    Public Class QuerySnapshot
        Implements IEnumerable(Of DocumentSnapshot)

        Public ReadOnly Property Documents As IReadOnlyList(Of DocumentSnapshot)

        Friend Sub New(docs As List(Of DocumentSnapshot))
            Documents = docs
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Documents.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As DocumentSnapshot
            Get
                Return Documents(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of DocumentSnapshot) Implements IEnumerable(Of DocumentSnapshot).GetEnumerator
            Return Documents.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' A listener: gets the current snapshot at once and again whenever a write changes it, on a
    ''' worker thread.
    ''' </summary>
    Public Class FirestoreChangeListener
        Private ReadOnly read As Func(Of Object)
        Private ReadOnly callback As Action(Of Object)
        Private ReadOnly gate As New Object
        Private last As String

        ''' <summary>
        ''' The listener is never removed from db.Listeners and has no StopAsync, unlike the real
        ''' FirestoreChangeListener, so it keeps firing after every write for as long as the
        ''' database object lives.
        ''' </summary>
        Friend Sub New(db As FirestoreDb, read As Func(Of Object), callback As Action(Of Object))
            Me.read = read
            Me.callback = callback
            SyncLock db.Listeners
                db.Listeners.Add(Me)
            End SyncLock
            Fire()
        End Sub

        Friend Sub Fire()
            ' A thread of its own, so a callback that blocks holds up no other listener.
            Dim worker As New Thread(
                Sub()
                    SyncLock gate
                        Dim snapshot = read()
                        Dim text = JsonConvert.SerializeObject(snapshot)
                        If text = last Then Return
                        last = text
                        Try
                            callback(snapshot)
                        Catch ex As Exception
                            ' A failing callback ends only that delivery, as a faulted listen would.
                        End Try
                    End SyncLock
                End Sub) With {.IsBackground = True}
            worker.Start()
        End Sub
    End Class

    ''' <summary>Sentinels for UpdateAsync that change a field from its current value.</summary>
    Public MustInherit Class FieldValue
        Friend MustOverride Function Apply(old As Object) As Object

        Public Shared Function ArrayUnion(ParamArray values As Object()) As FieldValue
            Return New UnionValue With {.Items = values.Select(Function(v) FirestoreDb.Normalize(v)).ToList()}
        End Function

        Public Shared Function Increment(value As Long) As FieldValue
            Return New IncrementValue With {.By = value}
        End Function

        Private Class UnionValue
            Inherits FieldValue
            Public Items As List(Of Object)

            Friend Overrides Function Apply(old As Object) As Object
                Dim list = If(TryCast(old, List(Of Object)), New List(Of Object))
                For Each i In Items
                    If Not list.Any(Function(x) FirestoreDb.Same(x, i)) Then list.Add(i)
                Next
                Return list
            End Function
        End Class

        Private Class IncrementValue
            Inherits FieldValue
            Public By As Long

            Friend Overrides Function Apply(old As Object) As Object
                If TypeOf old Is Double Then Return CDbl(old) + By
                Return If(TypeOf old Is Long, CLng(old), 0L) + By
            End Function
        End Class
    End Class
End Namespace
