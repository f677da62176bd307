' Stands in for the FireSharp Firebase client (FireSharp NuGet package) and for the Firebase
' Realtime Database behind it: the database is one JSON tree kept in "firebase-standin.json" in
' the working directory, read and written on every call so several processes share it.
Imports System.IO
Imports System.Net
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Namespace Config
    Public Class FirebaseConfig
        Public Property AuthSecret As String
        Public Property BasePath As String
    End Class
End Namespace

Namespace Interfaces
    Public Interface IFirebaseClient
        Function [Get](path As String) As Response.FirebaseResponse
        Function [Set](Of T)(path As String, data As T) As Response.SetResponse
        Function Update(Of T)(path As String, data As T) As Response.FirebaseResponse
    End Interface
End Namespace

Namespace Response
    Public Class FirebaseResponse
        Public ReadOnly Property Body As String
        Public ReadOnly Property StatusCode As HttpStatusCode

        Public Sub New(body As String, statusCode As HttpStatusCode)
            Me.Body = body
            Me.StatusCode = statusCode
        End Sub

        ' A missing node has the body "null", which gives Nothing (or the type's default).
        Public Function ResultAs(Of T)() As T
            Return JsonConvert.DeserializeObject(Of T)(Body)
        End Function
    End Class

    Public Class SetResponse
        Inherits FirebaseResponse
        Public Sub New(body As String, statusCode As HttpStatusCode)
            MyBase.New(body, statusCode)
        End Sub
    End Class
End Namespace

Public Class FirebaseClient
    Implements Interfaces.IFirebaseClient

    Private Const DatabaseFile As String = "firebase-standin.json"
    Private Shared ReadOnly fileLock As New Object

    Public Sub New(config As Config.FirebaseConfig)
    End Sub

    Public Function [Get](path As String) As Response.FirebaseResponse Implements Interfaces.IFirebaseClient.Get
        Dim node As JToken = Change(path, Nothing)
        Return New Response.FirebaseResponse(If(node Is Nothing, "null", node.ToString(Formatting.None)), HttpStatusCode.OK)
    End Function

    ' Replaces the node; setting Nothing removes it.
    Public Function [Set](Of T)(path As String, data As T) As Response.SetResponse Implements Interfaces.IFirebaseClient.Set
        Dim value As JToken = If(data Is Nothing, JValue.CreateNull(), JToken.FromObject(data))
        Change(path, Function(old) value)
        Return New Response.SetResponse(value.ToString(Formatting.None), HttpStatusCode.OK)
    End Function

    ' Merges the object's fields into the node; a field given as null is removed.
    Public Function Update(Of T)(path As String, data As T) As Response.FirebaseResponse Implements Interfaces.IFirebaseClient.Update
        Dim fields = JObject.FromObject(data)
        Change(path, Function(old)
                         Dim merged As JObject = If(TypeOf old Is JObject, old, New JObject)
                         For Each field In fields.Properties()
                             If field.Value.Type = JTokenType.Null Then merged.Remove(field.Name) Else merged(field.Name) = field.Value
                         Next
                         Return merged
                     End Function)
        Return New Response.FirebaseResponse(fields.ToString(Formatting.None), HttpStatusCode.OK)
    End Function

    ' Finds the node at the slash-separated path; with a change function, stores what it returns
    ' there (creating parents; Nothing or null deletes the node) and saves the file.
    Private Shared Function Change(path As String, changeNode As Func(Of JToken, JToken)) As JToken
        SyncLock fileLock
            Dim holder As New JObject From {{"root", If(File.Exists(DatabaseFile), JToken.Parse(File.ReadAllText(DatabaseFile)), New JObject)}}
            Dim parent As JObject = holder
            Dim key = "root"
            For Each childKey In path.Split("/"c).Where(Function(k) k <> "")
                If TypeOf parent(key) IsNot JObject Then
                    If changeNode Is Nothing Then Return Nothing
                    parent(key) = New JObject
                End If
                parent = parent(key)
                key = childKey
            Next
            Dim node = parent(key)
            If changeNode Is Nothing Then Return node
            node = changeNode(node)
            If node Is Nothing OrElse node.Type = JTokenType.Null Then parent.Remove(key) Else parent(key) = node
            File.WriteAllText(DatabaseFile, If(holder("root"), New JObject).ToString())
            Return node
        End SyncLock
    End Function
End Class
