Imports System.IO
Imports System.Object

Public Class Form1

    Private Sub Form_Load() Handles MyBase.Load
        Randomize()
    End Sub

    Private Sub Button_Speak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Speak.Click
        'Speak the currently defined word
        Dim sp As New SpeechLib.SpVoice         'Speech Object
        sp.Speak(CurrentWord)
        TextBox1.Select()                       'Focus can jump to Speak button so return to TextBox for typing input
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        ' Kept when the dialog is cancelled. Being relative, it is resolved against the current
        ' working directory.
        Dim fileName As String = "week1.txt"
        Dim chooseFile As New OpenFileDialog                        'Show Open File Dialog  
        chooseFile.Multiselect = False                              'Can only select one file
        chooseFile.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        If chooseFile.ShowDialog() = Windows.Forms.DialogResult.OK Then fileName = chooseFile.FileName

        'Check that specified file exists before trying
        If My.Computer.FileSystem.FileExists(fileName) Then

            Try
                'Initialises the list of correct words to zero in case of multiple tests and a hash table to clear the existing list
                WordCorrect.Clear()
                WordWrong.Clear()
                Dim i As Integer = 0        'Initialise dynamic array counter
                ' Floor for the report's word column, which Report1 pads to Longest + 2, so 10
                ' characters unless a longer word appears.
                Longest = 8                 'For report display formatting, (Lowest word lengh = 8 for Incorrect)
                Dim fileText As String = My.Computer.FileSystem.ReadAllText(fileName)
                ReDim Words(50)                                     'Give back the room an earlier, shorter list left

                ' CR and LF each act as separator, so CrLf and Lf files both give one word per line;
                ' the empty piece between CR and LF is skipped as a blank line.
                For Each word In fileText.Split(ControlChars.CrLf.ToCharArray())
                    If LCase(word).Trim().Length > 0 Then
                        Words.SetValue(LCase(word).Trim(), i)       'Must specificy the exact item/index in the array to create a 1D array
                        If Words.GetValue(i).ToString().Length > Longest Then
                            Longest = Words.GetValue(i).ToString().Length
                        End If
                        'Loads each word in to WordCorrect Hashtable and set value to 0
                        Try
                            ' A word repeated in the file throws here and keeps one pair of
                            ' counters, but still takes its own slot in Words, so it is drawn more
                            ' often.
                            WordCorrect.Add(Words.GetValue(i), 0)
                            WordWrong.Add(Words.GetValue(i), 0)     'These are edited directly in Button_Done_Click sub: WordCorrect(CurrentWord) = WordCorrect(CurrentWord) + 1
                        Catch ex As ArgumentException
                        End Try

                        i = i + 1                                   'Increment index count
                    End If
                Next

                ' With 3 words i ends at 3, now 2, and ReDim's inclusive bound keeps 3 elements. A
                ' file of blank lines gives an empty array.
                i = i - 1                                           'Last loop incremented count by one more


                ReDim Preserve Words(i)                             'Redimension array size to match load count

                Dim rnd As Integer = Rand(0, Words.Length - 1)      'Randomly select first word to speak
                CurrentWord = Words.GetValue(rnd)
                ' These start disabled in the designer, so nothing can be spoken or checked before
                ' a list loads.
                Button_Done.Enabled = True
                Button_Speak.Enabled = True
                TextBox1.Enabled = True
                TextBox1.Select()                                   'Otherwise Speak button retains focus and loosing 1st letter entered
                Dim sp As New SpeechLib.SpVoice
                sp.Speak(CurrentWord)

            Catch ex As Exception
                ' The old list is gone by now, so nothing can be spoken or checked until another loads.
                Button_Done.Enabled = False
                Button_Speak.Enabled = False
                TextBox1.Enabled = False
                MsgBox("Error opening file: " & vbCrLf & ex.Message)

            End Try

        Else
            MsgBox("Error reading file: " & fileName)
        End If

    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then                              'Just pressing Enter will call Button_Done Click
            Button_Done_Click(sender, e)                            'More efficient to call fn than duplicating code
        End If
    End Sub

    Private Sub Button_Done_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Done.Click
        Dim rnd As Integer
        ' Stored words were lowercased on load, so only the typed text needs LCase for a
        ' case-insensitive match.
        If CurrentWord = LCase(TextBox1.Text) Then                  'Check word is correct otherwise make user try again
            'Do Correct Stuff
            TextBox1.Text = ""                                      'Clear last user input
            WordCorrect(CurrentWord) = WordCorrect(CurrentWord) + 1 'Increment correct counter for this word
            MsgBox("Correct")
            rnd = Rand(0, Words.Length - 1)                         'Randomly select next word to speak
            ' Counting distinct words keeps this loop from spinning forever when only one word is
            ' loaded, even one repeated on several lines.
            Do While WordCorrect.Count > 1 AndAlso Words.GetValue(rnd) = CurrentWord
                rnd = Rand(0, Words.Length - 1)
            Loop
            CurrentWord = Words.GetValue(rnd)
        Else
            WordWrong(CurrentWord) = WordWrong(CurrentWord) + 1     'Increment wrong counter for this word
            MsgBox("Incorrect, please try again.")
        End If

        ' Reached on both branches: a new word after a right answer, the same word again after a
        ' wrong one.
        Dim sp As New SpeechLib.SpVoice         'Speech Object
        sp.Speak(CurrentWord)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub ReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportToolStripMenuItem.Click
        Report1.Show()
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Add1.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub
End Class
