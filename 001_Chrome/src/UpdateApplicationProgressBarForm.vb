Imports Amazon.S3
Imports Amazon.S3.Model
Imports IO = System.IO

Public Class UpdateApplicationProgressBarForm
    ''' <summary>
    ''' Shared request object whose bucket and prefix are filled in by downloadAll_Files before the
    ''' listing call.
    ''' </summary>
    Dim listObjectRequest As New ListObjectsRequest
    ''' <summary>
    ''' Declared as Object, so calls on s3Client are late-bound. Load replaces it with the real
    ''' client before any call is made.
    ''' </summary>
    Dim s3Client = New Object
    Dim bucketName = "ixraliatyping"
    Dim folderNamePrefix = "Ixralia_Typing_Application_Files"
    Dim destinationDirectory = "F:\Downloaded_From_AWS_S3Bucket"
    ''' <summary>
    ''' Builds the client and then runs the whole download synchronously. Exceptions from creating
    ''' the client are caught with no message; download errors are reported inside
    ''' downloadAll_Files.
    ''' </summary>
    Private Sub UpdateApplicationProgressBarForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            s3Client = New AmazonS3Client("YOUR_AWS_ACCESS_KEY_ID", "YOUR_AWS_SECRET_ACCESS_KEY", Amazon.RegionEndpoint.USEast1)
            downloadAll_Files()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub downloadAll_Files()
        Try
            listObjectRequest.BucketName = bucketName
            listObjectRequest.Prefix = folderNamePrefix
            ' One ListObjects call is made, and the loop reads only the objects returned in this
            ' response.
            Dim listObjectResponse As ListObjectsResponse = s3Client.ListObjects(listObjectRequest)
            ' The maximum counts every listed key, folder markers included. This matches the one
            ' increment per object made at the end of the loop.
            ProgressBar1.Maximum = listObjectResponse.S3Objects.Count
            ProgressBar1.Value = 0

            'this folder name prefix appended with the local drive would be the destination path

            'iterate all the files in that directory and their sub directories

            Dim myreq As New GetObjectRequest
            myreq.BucketName = bucketName
            ' Normalised to end in exactly one separator, e.g. "F:\Downloaded_From_AWS_S3Bucket\".
            ' This way the StartsWith test cannot match a sibling folder such as "...BucketOld".
            Dim baseDirectory As String = IO.Path.GetFullPath(CStr(destinationDirectory)).TrimEnd(IO.Path.DirectorySeparatorChar, IO.Path.AltDirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
            For Each s3_Object In listObjectResponse.S3Objects
                Dim filePath As String = Nothing
                ' Keys ending in a slash are folder markers, so they get no file path and are
                ' skipped.
                If Not (s3_Object.Key.EndsWith("/") Or s3_Object.Key.EndsWith("\")) Then
                    ' The prefix is cut off and the rest is appended to the destination. For
                    ' example, "Ixralia_Typing_Application_Files/app/a.dll" becomes
                    ' "F:\Downloaded_From_AWS_S3Bucket\app\a.dll", with GetFullPath resolving
                    ' separators and any ".." segments.
                    filePath = IO.Path.GetFullPath(destinationDirectory & s3_Object.Key.Substring(folderNamePrefix.length))
                End If
                ' Paths that resolve outside baseDirectory are not downloaded.
                If filePath IsNot Nothing AndAlso filePath.StartsWith(baseDirectory, StringComparison.OrdinalIgnoreCase) Then
                    myreq.Key = s3_Object.Key
                    ' A file hidden by an earlier update can't be overwritten until it is made normal.
                    If IO.File.Exists(filePath) Then IO.File.SetAttributes(filePath, IO.FileAttributes.Normal)
                    Using response As GetObjectResponse = s3Client.GetObject(myreq)
                        response.WriteResponseStreamToFile(filePath)
                    End Using

                    'Make the file hidden
                    Dim file As New IO.FileInfo(filePath)
                    ' Assigning Hidden replaces all attributes rather than adding to them.
                    file.Attributes = IO.FileAttributes.Hidden
                End If
                ' Advanced for skipped keys too, so the bar ends exactly at Maximum.
                ProgressBar1.Value = ProgressBar1.Value + 1
            Next
            MessageBox.Show("Application Successfully Update.")
        Catch ex As Exception
            ' The first failure ends the loop, and files already written stay on disk.
            MessageBox.Show("Some Problem Occured. Try again after sometime. " + ex.Message)
        End Try
    End Sub

End Class
