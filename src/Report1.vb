Public Class Report1

    ''' <summary>
    ''' Load runs once per form instance, so the counts shown are those at the moment this instance
    ''' first opened.
    ''' </summary>
    Private Sub form2_Load() Handles MyBase.Load
        ' Create the report string
        Dim V As String = "{0,-" & CStr(Longest + 2) & "}{1,-9}{2,-4}"    'String format of the output columns
                                                                        'This formats each column width
        Dim textrprt As String = String.Format(V, "Word:", "Correct", "Incorrect")
        textrprt = textrprt & vbCrLf & "--------------------------------"

        If WordCorrect.Count = 0 Then
            textrprt = "The hash is empty"
        Else
            Dim keys As ICollection = WordCorrect.Keys
            For Each key In keys
                ' With Longest = 8 each row pads the word to 10 characters and the correct count
                ' to 9.
                textrprt = textrprt & vbCrLf & String.Format(V, key.ToString(), WordCorrect(key.ToString()), WordWrong(key.ToString()))
            Next
        End If
        TextBoxReport.Text = textrprt


    End Sub

End Class
