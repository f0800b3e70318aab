''' <summary>
''' Saves the second text box's text to the path typed in the file name box and refuses a path that
''' already exists. The form closes only after a successful write; otherwise it shows the error and
''' stays open.
''' </summary>
Public Class Add1

    Private Sub ButtonSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        If FileIO.FileSystem.FileExists(TextBoxFileName.Text) Then

            MsgBox("File already exists.  Please pick a new name.")
            Exit Sub
        Else
            Try
                My.Computer.FileSystem.WriteAllText(TextBoxFileName.Text, TextBox2.Text, False)
                Me.Close()
            Catch ex As Exception
                MsgBox("Error saving file: " & vbCrLf & ex.Message)
            End Try
        End If
    End Sub

End Class
