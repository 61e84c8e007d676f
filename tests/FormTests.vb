Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports KAI_Bridezo_
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives frmInput's default instance, the one the handlers write to, as a user would: type a
''' command, press a button, read the Output list and the progress bar.
''' </summary>
Public Class FormTests
    Private Shared boxes As Integer
    Private Shared boxText As String

    Private Shared Function Shown() As frmInput
        Dim form = KAI_Bridezo_.My.MyProject.Forms.frmInput
        If Not form.Visible Then form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Presses the button, answering each message box it opens, and counts the boxes.
    ''' </summary>
    Private Shared Sub Press(button As Button, Optional answer As DialogResult = DialogResult.OK)
        boxes = 0
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                        boxes += 1
                        Dim field = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                        boxText = If(field Is Nothing, box.Text, CStr(field.GetValue(box)))
                        box.DialogResult = answer
                    Next
                End Sub
            timer.Start()
            button.PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' Types the command, presses Process and returns the lines it added to the Output list.
    ''' </summary>
    Private Shared Function Run(command As String, Optional answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim form = Shown()
        Dim before = form.ListBoxShow.Items.Count
        form.txtInput.Text = command
        Press(form.btnThink, answer)
        Return form.ListBoxShow.Items.Cast(Of Object)().Skip(before).Select(Function(i) CStr(i)).ToList()
    End Function

    <Fact>
    Public Sub StartShowsWelcomeAndCommandList()
        KAI_Bridezo_.My.MyProject.Forms.frmInput.Close()
        GlobalVariables.InputTxt = Nothing
        Dim items = Shown().ListBoxShow.Items
        Assert.Equal(14, items.Count)
        Assert.StartsWith("Welcome, My name is Telberio", CStr(items(0)))
        Assert.Equal("And, Programs - Shows Your Most Common Program Files Folder.", items(13))
    End Sub

    <Fact>
    Public Sub ProcessHandsTextToReplyAndEmptiesBox()
        Dim form = Shown()
        Run("Version")
        Assert.Equal("Version", GlobalVariables.InputTxt)
        Assert.Equal("", form.txtInput.Text)
    End Sub

    <Fact>
    Public Sub ResetEmptiesBox()
        Dim form = Shown()
        form.txtInput.Text = "Help"
        form.btnReset.PerformClick()
        Assert.Equal("", form.txtInput.Text)
    End Sub

    <Fact>
    Public Sub HelpListsCommands()
        Dim lines = Run("help?")
        Assert.Equal(13, lines.Count)
        Assert.Equal(vbCr & "Some Of My Most Common Functions Are:", lines(0))
        Assert.Equal(vbCr & "And, Programs - Shows Your Most Common Program Files Folder.", lines(12))
    End Sub

    <Fact>
    Public Sub DriveShowsDrive()
        Assert.Equal({vbCr & "Your current hard disk drive is, " & GlobalVariables.Drive}, Run("drive"))
    End Sub

    <Fact>
    Public Sub MemoryShowsFreeAndTotalMegabytes()
        Dim line = Assert.Single(Run("Mem"))
        Dim m = Regex.Match(line, "^Free Memory: (\d+) MB Total Memory: (\d+) MB$")
        Assert.True(m.Success, line)
        Assert.InRange(CLng(m.Groups(1).Value), 1, CLng(m.Groups(2).Value))
    End Sub

    <Fact>
    Public Sub TimeShowsTwelveHourClock()
        Dim clock = Function() ((Now.Hour + 11) Mod 12 + 1) & ":" & Now.Minute.ToString("00")
        Dim before = clock()
        Dim line = Assert.Single(Run("Time"))
        Assert.Contains(line, {before, clock()})
    End Sub

    <Fact>
    Public Sub VersionShowsProductVersion()
        Assert.Equal({"AI Version: " & Application.ProductVersion}, Run("version"))
    End Sub

    <Fact>
    Public Sub ProgramsShowsX86FolderWhenItExists()
        Shown()
        GlobalVariables.PFX64 = Path.GetTempPath()
        Assert.Equal({vbCr & "Your most common Program Files folder is; " & GlobalVariables.Drive & "Program Files (x86)\"}, Run("Program Files"))
    End Sub

    ''' <summary>
    ''' Under Mono the browser hand-off throws: the plain commands end in the window's Error 101
    ''' message box, !Search and !URL in their own.
    ''' </summary>
    <Theory>
    <InlineData("Facebook", vbCr & "Let me get your browser going.", "Error 101")>
    <InlineData("google.com", vbCr & "Let me get your browser going.", "Error 101")>
    <InlineData("News CNN", "Opening CNN NEWS.", "Error 101")>
    <InlineData("News FOXNEWS", "Opening FOX NEWS.", "Error 101")>
    <InlineData("!Search blue whales", vbCr & "Let me get your browser going.", "Somethings wrong with the database or the text you entered.")>
    <InlineData("!URL example.com", vbCr & "Let me get your browser going.", "Somethings wrong with the database or the text you entered.")>
    Public Sub BrowserCommandsShowTheirLineUpToHandOff(command As String, line As String, box As String)
        Assert.Equal({line}, Run(command))
        Assert.Equal(1, boxes)
        Assert.Equal(box, boxText)
    End Sub

    <Fact>
    Public Sub ExitAnsweredNoStaysOpen()
        Assert.Equal({"Okay, I'll Remain Open For You."}, Run("exit", DialogResult.No))
        Assert.True(Shown().Visible)
    End Sub

    <Fact>
    Public Sub GoodbyeAnsweredYesCloses()
        Dim form = Shown()
        Run("Goodbye", DialogResult.Yes)
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub EmptyCommandShowsError()
        Assert.Empty(Run(""))
        Assert.Equal(1, boxes)
        Assert.Equal("ERROR", boxText)
    End Sub

    <Fact>
    Public Sub SpeechButtonTurnsVoiceOnAndOff()
        Dim form = Shown()
        Press(form.Speak)
        Try
            Assert.True(GlobalVariables.Voice)
            Assert.Equal(Drawing.Color.Blue, form.Speak.ForeColor)
            ' The introduction is spoken once: its thread ends while the voice stays on.
            Assert.True(GlobalVariables.BasicS.Join(20000))
        Finally
            Press(form.Speak)
        End Try
        Assert.False(GlobalVariables.Voice)
        Assert.Equal(Drawing.Color.Black, form.Speak.ForeColor)
        ' Turned on again, it introduces itself again and leaves the counter at 11.
        GlobalVariables.value = 0
        Press(form.Speak)
        Try
            Assert.True(GlobalVariables.BasicS.Join(20000))
            Assert.Equal(11, GlobalVariables.value)
        Finally
            Press(form.Speak)
        End Try
    End Sub

    ''' <summary>
    ''' Matching is exact and case-sensitive, and !URL needs its space.
    ''' </summary>
    <Theory>
    <InlineData("News Cnn")>
    <InlineData("VERSION")>
    <InlineData("!SEARCH blue whales")>
    <InlineData("!URLexample.com")>
    Public Sub OnlyListedSpellingsMatch(command As String)
        Assert.Empty(Run(command))
    End Sub

    ''' <summary>
    ''' Version leaves the bar full; a browser command stops at 9, where its hand-off throws and
    ''' Reply skips the rest; !Search catches its own error and resets it.
    ''' </summary>
    <Theory>
    <InlineData("Version", 10)>
    <InlineData("News CNN", 9)>
    <InlineData("!search blue whales", 0)>
    Public Sub ProgressBarEndsWhereHandlersLeaveIt(command As String, value As Integer)
        Run(command)
        Assert.Equal(value, Shown().ProgressBar1.Value)
    End Sub
End Class
