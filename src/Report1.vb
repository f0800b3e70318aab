''' <summary>
''' Builds a column-aligned report of each loaded word's correct and incorrect counts on load,
''' sizing the word column from the shared Longest value.
''' </summary>
Public Class Report1

    Private Sub Report1_Load() Handles MyBase.Load
        ' Create the report string
        Dim columnFormat As String = "{0,-" & (Longest + 2) & "}{1,-9}{2,-4}"    'String format of the output columns
                                                                                 'This formats each column width
        Dim reportText As String = String.Format(columnFormat, "Word:", "Correct", "Incorrect")
        reportText = reportText & vbCrLf & "--------------------------------"

        ' An empty table replaces the whole report, header included, with one message.
        If WordCorrect.Count = 0 Then
            reportText = "The hash is empty"
        Else
            For Each key In WordCorrect.Keys
                ' WordWrong holds the same keys, since both tables are filled together when a file
                ' loads.
                reportText = reportText & vbCrLf & String.Format(columnFormat, key, WordCorrect(key), WordWrong(key))
            Next
        End If
        TextBoxReport.Text = reportText


    End Sub

End Class
