''' <summary>
''' Runs the built program under Mono as a user does: the answers are typed into its standard input,
''' always ending on 7 so that it exits, and what it printed is checked.
''' </summary>
Public Class ProgramTests
    ''' <summary>
    ''' The menu exactly as the program prints it, one option per line; it is counted as literal
    ''' text and, escaped, matched inside patterns.
    ''' </summary>
    Private Shared ReadOnly Menu As String = String.Join(vbLf, " 1. C1", " 2. C2", " 3. FP1", " 4. S1", " 5. S2", " 6. M1",
        " 7. Exit the Application", " 8. About this application...", " 9. Reset this application!")
    Private Shared ReadOnly MenuPattern As String = Regex.Escape(Menu)
    Private Const Splash As String = "EXCELLENCE IN ELECTRONICS"

    Private Shared Function Start(ParamArray answers As String()) As (Output As String, ExitCode As Integer)
        ' The parent of the test output folder names the build configuration, so the tests run the
        ' program built in that same configuration.
        Dim configuration = New DirectoryInfo(AppContext.BaseDirectory).Parent.Name
        Dim exe = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../../../src/bin", configuration, "net48/PastPaperRandomizer.exe"))
        Dim info As New ProcessStartInfo("mono", """" & exe & """") With {.RedirectStandardInput = True, .RedirectStandardOutput = True}
        Using program = Process.Start(info)
            ' Output is read in the background before any input is written, so the program cannot
            ' stall on a full output pipe while the test is still writing.
            Dim output = program.StandardOutput.ReadToEndAsync()
            ' Each answer goes on its own line, and the trailing line feed makes the last answer a
            ' complete line.
            program.StandardInput.Write(String.Join(vbLf, answers) & vbLf)
            ' Closing standard input means the program reaches end of input rather than waiting
            ' forever for more.
            program.StandardInput.Close()
            If Not program.WaitForExit(30000) Then
                program.Kill()
                Assert.Fail("The program did not exit within 30 s.")
            End If
            ' Result waits until the program's output has been read to the end.
            Return (output.Result, program.ExitCode)
        End Using
    End Function

    ''' <summary>
    ''' The text is escaped so that it is counted literally, as non-overlapping matches.
    ''' </summary>
    Private Shared Function Count(output As String, text As String) As Integer
        Return Regex.Matches(output, Regex.Escape(text)).Count
    End Function

    <Fact>
    Public Sub StartShowsSplashThenMenu()
        Dim run = Start("7")
        ' (?s) lets . span line breaks, so text may appear between the expected parts.
        Assert.Matches("(?s)^.*" & Splash & ".*\n Starting GarneLio Paper Randomizer v1\.2\n.*" & MenuPattern, run.Output)
        Assert.Equal(0, run.ExitCode)
    End Sub

    <Fact>
    Public Sub MenuTakesOnlyTheTextsOneToNine()
        ' "abc" is not a number, while "10" and "01" are refused as out of range, so "01" is not
        ' taken as 1.
        Dim run = Start("abc", "10", "01", "7")
        Assert.Equal(1, Count(run.Output, " Please enter a number? Maths Is about number, nothing more..."))
        Assert.Equal(2, Count(run.Output, " M8, I get that you hate maths but please enter something that Is in range..."))
        Assert.Equal(0, run.ExitCode)
    End Sub

    <Fact>
    Public Sub AboutShowsDetailsThenReturnsToMenu()
        ' The empty answer is the Enter press that leaves the About page.
        Dim run = Start("8", "", "7")
        Assert.Matches("(?s)\nVersion 1\.2 . Mr Sam Carter . GarneLio Electronics\n.*\nLast Updated:    30/03/2016\n.*Press <ENTER> to go back to main menu\n.*" & MenuPattern, run.Output)
    End Sub

    <Fact>
    Public Sub ResetWaitsThenStartsAgain()
        Dim run = Start("9", "7")
        Dim steps = String.Join(vbLf, "Please wait.", "Please wait..", "Please wait...", "Please wait....", "Please wait.....", "Loading Complete!")
        Assert.Matches("(?s)" & MenuPattern & ".*" & Regex.Escape(steps) & ".*" & Splash & ".*" & MenuPattern, run.Output)
        ' The splash appears once at start and once more after the reset.
        Assert.Equal(2, Count(run.Output, Splash))
    End Sub

    <Fact>
    Public Sub ExitEndsAtOnceWithCodeZero()
        ' After 7 the program stops reading, so "8" and "" are never used and the output ends at
        ' the prompt.
        Dim run = Start("7", "8", "")
        Assert.Equal(0, run.ExitCode)
        Assert.EndsWith(" Please enter your choice:  " & vbLf, run.Output)
    End Sub

    <Fact>
    Public Sub EachModuleOpensTheLinkOfTheSittingItShows()
        Dim prefixes = {"C1", "C2", "FP1", "S1", "S2", "M1"}
        ' For each module, the sequence is its number, then Enter, then 2 to return to the menu;
        ' the final 7 exits.
        Dim run = Start("1", "", "2", "2", "", "2", "3", "", "2", "4", "", "2", "5", "", "2", "6", "", "2", "7")
        Dim picks = Regex.Matches(run.Output, "\nChosen paper: (Jan|June) (\d{4})\nOpening http://vle\.woodhouse\.ac\.uk/topicdocs/maths/PastPapersfile/(\w+)\.pdf\n\nEnter 2 if you like to go back")
        Assert.Equal(6, picks.Count)
        For i = 0 To 5
            Dim month = picks(i).Groups(1).Value, year = picks(i).Groups(2).Value
            ' The expected name is the prefix, then the year, then January, MayP or May; for
            ' example, S1 June 2009 gives S12009MayP.
            Assert.Equal(prefixes(i) & year & If(month = "Jan", "January", If(year = "2009", "MayP", "May")), picks(i).Groups(3).Value)
        Next
        Assert.Equal(0, run.ExitCode)
    End Sub

    <Fact>
    Public Sub AfterAPickOneDrawsAgainAndTwoReturnsToMenu()
        ' "x" and "3" are both refused before "2" returns, so the menu is shown twice in total.
        Dim run = Start("1", "", "1", "", "x", "3", "2", "7")
        Assert.Equal(2, Count(run.Output, "Chosen paper: "))
        Assert.Matches("(?s)Please enter something that is relevent! Press enter to continue\n.*" &
            "Please enter 1 or 2\. Any other values will not be accepted!\n.*" & MenuPattern, run.Output)
        Assert.Equal(2, Count(run.Output, Menu))
    End Sub
End Class
