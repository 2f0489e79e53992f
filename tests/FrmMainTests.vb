<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the real frmMain as a user does: the form is shown, so Load runs, and its buttons are
''' clicked with PerformClick.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    ReadOnly form As New frmMain()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' Lets Mono take the window off the display, where the Exit test would find it.
        Application.DoEvents()
    End Sub

    Function Find(ByVal name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    Sub Click(ByVal name As String)
        CType(Find(name), Button).PerformClick()
    End Sub

    ' Y, N and X stand for Да, Нет and Продолжить.
    Sub Answer(ByVal keys As String)
        For Each key As Char In keys
            Click(If(key = "Y"c, "cmdYes", If(key = "N"c, "cmdNo", "cmdNext")))
        Next
    End Sub

    Sub AssertButtons(ByVal yesNo As Boolean, ByVal nextOn As Boolean)
        Assert.Equal(yesNo, Find("cmdYes").Enabled)
        Assert.Equal(yesNo, Find("cmdNo").Enabled)
        Assert.Equal(nextOn, Find("cmdNext").Enabled)
    End Sub

    <Fact>
    Public Sub StartShowsStepOne()
        Assert.Equal("Эта хреновина работает ?", Find("lblQuestion").Text)
        AssertButtons(True, False)
    End Sub

    <Fact>
    Public Sub AnswersReachTheVerdicts()
        Answer("NNYXY")
        Assert.Equal("НЕТ ПРОБЛЕМ!", Find("lblQuestion").Text)
        AssertButtons(False, False)

        Click("cmdNew")
        Answer("NYXYXN")
        Assert.Equal("Ты самый несчастный человек на свете", Find("lblQuestion").Text)
        AssertButtons(False, False)
    End Sub

    <Fact>
    Public Sub StartOverAfterTheVerdict()
        Answer("NYXYXN")
        Click("cmdNew")
        Assert.Equal("Эта хреновина работает ?", Find("lblQuestion").Text)
        AssertButtons(True, False)
    End Sub

    <Fact>
    Public Sub AboutShowsAndHides()
        Click("cmdAbout")
        Assert.True(Find("fraAbout").Visible)
        Assert.Equal("Ok", Find("cmdAbout").Text)
        Click("cmdAbout")
        Assert.False(Find("fraAbout").Visible)
        Assert.Equal("О программе", Find("cmdAbout").Text)
    End Sub

    ''' <summary>
    ''' Each move of the three answer buttons, read from the hidden step number, and the buttons
    ''' labelset enables there: Да and Нет at a question, Продолжить at a statement. No at 1 must
    ''' stop at 3 and Next at 4 at 6, not run on into the next branch.
    ''' </summary>
    <Fact>
    Public Sub EachMoveLandsOnItsStep()
        Dim moves = New Object(,) {{"Y", 2}, {"N", 3}, {"NY", 4}, {"NN", 5}, {"NNY", 8}, {"NNN", 10},
            {"NYX", 6}, {"NYXY", 8}, {"NYXN", 7}, {"NYXYX", 9}, {"NYXYXY", 11}, {"YX", 11},
            {"NYXNX", 11}, {"NNNX", 11}}
        For i = 0 To moves.GetUpperBound(0)
            Click("cmdNew")
            Answer(moves(i, 0))
            Dim stepNow = CInt(Find("txtNum").Text)
            Assert.True(moves(i, 1) = stepNow, moves(i, 0) & " landed on " & stepNow)
            Dim question = New Integer() {1, 3, 5, 6, 9}.Contains(stepNow)
            AssertButtons(question, stepNow < 11 AndAlso Not question)
        Next
    End Sub

    ''' <summary>
    ''' Under Mono the shell can't open a URL, so the link hands it to xdg-open: the stand-in in
    ''' stubs/, first on PATH in the README's test command, records it in XDG_OPEN_LOG.
    ''' </summary>
    <Theory>
    <InlineData("lnkMail", "mailto:author@mail.example?subject=ProblemsProgram")>
    <InlineData("lnkSite", "http://program-site.example")>
    Public Sub LinkHandsItsUrlToTheDesktop(ByVal name As String, ByVal url As String)
        Dim log = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", log)
        Dim link = CType(Find(name), LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Dim waited = 0
        While IO.File.ReadAllText(log) = "" AndAlso waited < 100
            Threading.Thread.Sleep(100)
            waited += 1
        End While
        Assert.Equal({url}, IO.File.ReadAllLines(log))
    End Sub

End Class

''' <summary>
''' Выход ends the whole process, so the built program runs as its own process on the test's
''' display.
''' </summary>
Public Class ProgramTests

    ''' <summary>
    ''' Выход is pressed from the keyboard: Tab from Да past Нет and О программе.
    ''' </summary>
    <Fact>
    Public Sub ExitEndsTheProgram()
        Dim program = Process.Start("mono", """" & GetType(frmMain).Assembly.Location & """")
        Dim xdotool = Process.Start("xdotool", "search --sync --onlyvisible --name Author windowfocus --sync sleep 1 key --delay 200 Tab Tab Tab space")
        xdotool.WaitForExit(30000)
        Assert.True(program.WaitForExit(30000), "the program is still running")
        Assert.Equal(0, program.ExitCode)
    End Sub

End Class
