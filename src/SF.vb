Imports System.IO
Imports Google.Api.Gax
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Download
Imports Google.Cloud.Storage.V1

' Cloud Storage for the attachments and pictures. The client uses the same account as FS. When
' STORAGE_EMULATOR_HOST is set (e.g. http://127.0.0.1:9023), it talks to that stand-in instead
' (stubs/StorageServer) and fetches no token.
Module SF
    Private client As StorageClient

    Public ReadOnly Property bucket As String
        Get
            Return FS.prID & ".appspot.com"
        End Get
    End Property

    Private Function GetClient() As StorageClient
        If client Is Nothing Then
            client = New StorageClientBuilder With {
                .Credential = GoogleCredential.FromJson(FS.json),
                .EmulatorDetection = EmulatorDetection.EmulatorOrProduction
            }.Build()
        End If
        Return client
    End Function

    ''' <summary>
    ''' Puts localFile into SF.bucket as objectName. The file is opened, shared for deletion, before
    ''' the first Await, so a caller may delete it as soon as this returns.
    ''' </summary>
    Public Async Function UploadAsync(localFile As String, objectName As String) As Task(Of Boolean)
        Try
            Using stream As New FileStream(localFile, FileMode.Open, FileAccess.Read, FileShare.Read Or FileShare.Delete)
                Await GetClient().UploadObjectAsync(bucket, objectName, Nothing, stream)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the object to localFile and shows label, with the kilobytes received, while it runs.
    ''' A missing object or a failed call gives False and leaves no file behind.
    ''' </summary>
    Public Async Function DownloadAsync(bucket As String, objectName As String, localFile As String, label As Label) As Task(Of Boolean)
        Dim text As String = label.Text
        Dim done As Boolean = False
        Dim progress As New Progress(Of IDownloadProgress)(Sub(p) If Not done Then label.Text = text & " " & (p.BytesDownloaded \ 1024) & " KB")
        label.Visible = True
        Try
            Using stream As FileStream = File.Create(localFile)
                Await GetClient().DownloadObjectAsync(bucket, objectName, stream, Nothing, Nothing, progress)
            End Using
            Return True
        Catch ex As Exception
            Try
                File.Delete(localFile)
            Catch
            End Try
            Return False
        Finally
            done = True
            label.Text = text
            label.Visible = False
        End Try
    End Function

    Public Async Function DeleteAsync(bucket As String, objectName As String) As Task(Of Boolean)
        Try
            Await GetClient().DeleteObjectAsync(bucket, objectName)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
