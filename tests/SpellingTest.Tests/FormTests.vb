<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the program's forms as a user would. Each test runs in a fresh folder, which File > Open
' falls back to (week1.txt) when its dialog is cancelled, with an espeak-ng there that writes down
' what it is asked to say.
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' Read once for the class so that each test's Dispose can put PATH back after the constructor
    ''' has put the test folder in front of it.
    ''' </summary>
    Private Shared ReadOnly SystemPath As String = Environment.GetEnvironmentVariable("PATH")
    ''' <summary>
    ''' The random name under the temp directory gives every test instance its own folder, so no
    ''' file from one test is seen by another.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Main As Form1

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this runs before every test; the order matters,
    ''' since the relative file names below need the folder as the working directory and PATH must
    ''' be changed before Form1 can speak.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        ' The script appends whatever arrives on stdin to spoken.txt and then a newline, so each
        ' utterance ends up as one line.
        File.WriteAllText("espeak-ng", "#!/bin/sh" & vbLf & "cat >> spoken.txt; echo >> spoken.txt" & vbLf)
        ' The wait makes sure the script is executable before anything tries to run it.
        Process.Start("chmod", "+x espeak-ng").WaitForExit()
        ' With the folder first, the PATH lookup finds this script before any system espeak-ng.
        Environment.SetEnvironmentVariable("PATH", Folder & ":" & SystemPath)
        Main = New Form1
        Main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray takes a copy because disposing a form removes it from OpenForms during the loop;
        ' this also closes any Add, Report or About windows a test left open.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            f.Dispose()
        Next
        Environment.SetEnvironmentVariable("PATH", SystemPath)
        ' The recursive delete removes the script, spoken.txt and every word list the test wrote.
        Directory.Delete(Folder, True)
    End Sub

    ' Runs act while a timer cancels each modal window it opens (MsgBox, the Open dialog), and
    ' returns what the message boxes said.
    Private Function Answer(ByVal act As Action) As List(Of String)
        Dim said As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ' The tick is handled on the UI thread while a modal window runs its message
                    ' loop inside act; only modal forms are touched, so Main and the non-modal
                    ' windows stay open.
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                        If Not f.Modal Then Continue For
                        ' Only a form that has a non-public instance field named msgbox_text adds
                        ' text; any other modal form is just cancelled.
                        Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        If text IsNot Nothing Then said.Add(text.GetValue(f))
                        ' Setting DialogResult on a modal form ends its modal loop, so the caller
                        ' sees Cancel.
                        f.DialogResult = DialogResult.Cancel
                    Next
                End Sub
            timer.Start()
            ' act runs synchronously, and the timer is disposed at End Using, so no window opened
            ' after act returns gets cancelled.
            act()
        End Using
        Return said
    End Function

    ' File > Open with the dialog cancelled, so week1.txt is loaded; no text leaves it missing.
    Private Function Open(ByVal text As String) As List(Of String)
        ' With Nothing, week1.txt stays absent in the fresh folder, which produces the
        ' missing-file case.
        If text IsNot Nothing Then File.WriteAllText("week1.txt", text)
        Return Answer(AddressOf Main.OpenToolStripMenuItem.PerformClick)
    End Function

    Private Function LastSpoken() As String
        ' Because the script adds a newline after each utterance, the last line is the latest word
        ' spoken.
        Return File.ReadAllLines("spoken.txt").Last()
    End Function

    Private Function Spell(ByVal text As String, ByVal finish As Action) As List(Of String)
        Main.TextBox1.Text = text
        Return Answer(finish)
    End Function

    Private Sub PressEnter()
        ' OnKeyDown is protected, so reflection raises TextBox1's KeyDown with Enter directly,
        ' without needing focus or a running message loop.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.TextBox1, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ' The report can be scrolled but not edited, and closing it lets the next View > Report make a
    ' new one.
    Private Function Report() As String
        Main.ReportToolStripMenuItem.PerformClick()
        ' Single fails if an earlier report is still open, which is why the shown report is closed
        ' before returning.
        Dim shown = Application.OpenForms.OfType(Of Report1)().Single()
        Assert.True(shown.TextBoxReport.Enabled AndAlso shown.TextBoxReport.ReadOnly)
        Report = shown.TextBoxReport.Text
        shown.Close()
    End Function

    <Fact>
    Public Sub Start_OpensSpellingTestWithItsControlsDisabled()
        ' Calling the protected OnCreateMainForm yields the window that startup would show,
        ' without running the application's message loop.
        Dim app As New SpellingTest.My.MyApplication
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Using form As Form1 = app.GetType().GetProperty("MainForm", flags).GetValue(app)
            Assert.Equal("Spelling Test", form.Text)
            Assert.False(form.Button_Speak.Enabled OrElse form.TextBox1.Enabled OrElse form.Button_Done.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub New_SavesTheTypedWordsAndRefusesANameThatExists()
        Main.NewToolStripMenuItem.PerformClick()
        Dim add = Application.OpenForms.OfType(Of Add1)().Single()
        add.TextBoxFileName.Text = "week2.txt"
        add.TextBox2.Text = "cat" & vbCrLf & "dog"
        add.ButtonSave.PerformClick()
        Assert.True(add.IsDisposed)
        Assert.Equal("cat" & vbCrLf & "dog", File.ReadAllText("week2.txt"))

        Main.NewToolStripMenuItem.PerformClick()
        add = Application.OpenForms.OfType(Of Add1)().Single()
        add.TextBoxFileName.Text = "week2.txt"
        add.TextBox2.Text = "bird"
        ' The second save with the same name must show the message, keep the window open and leave
        ' the first file's content unchanged.
        Assert.Equal({"File already exists.  Please pick a new name."}, Answer(AddressOf add.ButtonSave.PerformClick))
        Assert.False(add.IsDisposed)
        Assert.Equal("cat" & vbCrLf & "dog", File.ReadAllText("week2.txt"))
    End Sub

    <Fact>
    Public Sub Open_LoadsTheListLowercasedAndTrimmedWithCountersReset()
        ' A leftover key in the shared counts checks that Open replaces the earlier entries rather
        ' than adding to them.
        WordCorrect("old") = 3
        ' The list "  Banana " becomes "banana", and the empty line is dropped.
        Assert.Empty(Open("Apple" & vbCrLf & "  Banana " & vbCrLf & vbCrLf & "CHERRY" & vbCrLf))
        Assert.Equal({"apple", "banana", "cherry"}, Words)
        ' The keys are sorted because the hash's order is not fixed.
        Assert.Equal({"apple", "banana", "cherry"}, WordCorrect.Keys.Cast(Of String).OrderBy(Function(w) w))
        Assert.All(WordCorrect.Values.Cast(Of Integer).Concat(WordWrong.Values.Cast(Of Integer)), Sub(n) Assert.Equal(0, n))
        Assert.True(Main.Button_Speak.Enabled AndAlso Main.TextBox1.Enabled AndAlso Main.Button_Done.Enabled)
        Assert.Contains(CurrentWord, Words)
        Assert.Equal(CurrentWord, LastSpoken())
    End Sub

    <Fact>
    Public Sub Open_ReportsMissingAndUnloadableFilesAndLoadsLaterLongerAndLfLists()
        ' The fresh folder has no week1.txt yet.
        Assert.Equal({"Error reading file: week1.txt"}, Open(Nothing))
        Assert.Empty(Open("one" & vbLf & "two" & vbLf))
        Assert.Equal({"one", "two"}, Words)
        ' A five-word list loaded after a two-word one must replace it completely.
        Assert.Empty(Open("a" & vbLf & "b" & vbLf & "c" & vbLf & "d" & vbLf & "e"))
        Assert.Equal({"a", "b", "c", "d", "e"}, Words)
        ' A file holding only blank and whitespace lines is an error, and it disables the controls
        ' again.
        Assert.StartsWith("Error opening file: ", Open(vbCrLf & " " & vbCrLf).Single())
        Assert.False(Main.Button_Speak.Enabled OrElse Main.TextBox1.Enabled OrElse Main.Button_Done.Enabled)
    End Sub

    <Fact>
    Public Sub Speak_SaysTheCurrentWordAgainAndFocusesTheTextBox()
        Open("apple" & vbCrLf & "banana")
        ' Deleting the log first means LastSpoken can only return what this click said.
        File.Delete("spoken.txt")
        Main.ActiveControl = Main.Button_Speak
        Main.Button_Speak.PerformClick()
        Assert.Equal(CurrentWord, LastSpoken())
        Assert.Same(Main.TextBox1, Main.ActiveControl)
    End Sub

    <Fact>
    Public Sub DoneAndEnter_CountRightAndWrongSpellingsAndSpeakTheNextWord()
        Open("apple" & vbCrLf & "banana" & vbCrLf & "cherry")
        Dim word = CurrentWord
        ' The answer is given in upper case, so the comparison must ignore case.
        Assert.Equal({"Correct"}, Spell(UCase(word), AddressOf Main.Button_Done.PerformClick))
        Assert.Equal(1, WordCorrect(word))
        Assert.Equal("", Main.TextBox1.Text)
        Assert.NotEqual(word, CurrentWord)
        Assert.Equal(CurrentWord, LastSpoken())

        word = CurrentWord
        Assert.Equal({"Incorrect, please try again."}, Spell("wrong", AddressOf PressEnter))
        Assert.Equal(1, WordWrong(word))
        Assert.Equal(0, WordCorrect(word))
        Assert.Equal(word, CurrentWord)
        Assert.Equal(word, LastSpoken())

        ' "solo" and "Solo" both become "solo", so after a correct answer the next word can only
        ' be "solo".
        Open("solo" & vbCrLf & "Solo")
        Assert.Equal({"Correct"}, Spell("solo", AddressOf PressEnter))
        Assert.Equal("solo", CurrentWord)
    End Sub

    <Fact>
    Public Sub Report_ListsEachWordsCountsInColumnsWideEnoughForTheLongestWord()
        ' Emptying the shared counts gives the report's empty case.
        WordCorrect.Clear()
        Assert.Equal("The hash is empty", Report())

        Open("Extraordinary")
        Spell("extraordinary", AddressOf Main.Button_Done.PerformClick)
        Spell("extra", AddressOf Main.Button_Done.PerformClick)
        ' With "extraordinary" (13 letters), the word column is 15 wide, while with only "cat" it
        ' is 10 wide; the dash line stays at 32 either way.
        Assert.Equal("Word:          Correct  Incorrect" & vbCrLf & "--------------------------------" & vbCrLf &
                     "extraordinary  1        1   ", Report())

        Open("Cat")
        ' Opening "Cat" resets the counts, so the report shows zero right and zero wrong.
        Assert.Equal("Word:     Correct  Incorrect" & vbCrLf & "--------------------------------" & vbCrLf &
                     "cat       0        0   ", Report())
    End Sub

    <Fact>
    Public Sub About_ShowsTheProgramsNameAndVersionAndOkClosesIt()
        Main.AboutToolStripMenuItem.PerformClick()
        Dim about = Application.OpenForms.OfType(Of AboutBox1)().Single()
        Dim info = SpellingTest.My.MyProject.Application.Info
        Assert.Equal(info.ProductName, about.LabelProductName.Text)
        Assert.Equal("Version " & info.Version.ToString(), about.LabelVersion.Text)
        about.OKButton.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheMainWindow()
        ' Exit must dispose the main window, not just hide it.
        Main.ExitToolStripMenuItem.PerformClick()
        Assert.True(Main.IsDisposed)
    End Sub

End Class
