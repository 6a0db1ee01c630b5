''' <summary>
''' Runs a console menu that picks a random past exam paper for one of six maths modules and opens
''' it. Main shows a banner and a start-up message, pauses, then hands control to Main_Body.
''' Main_Body reads a checked choice from GetMainMenuChoice and sends control to a module routine,
''' the about screen, a reset or an exit. Each module routine draws a number from the shared
''' paper_rand, maps it through a Select Case to one document that it starts with Process.Start,
''' then asks whether to draw again or go back. Going back to the menu calls Main_Body again instead
''' of returning, and a reset calls Main again, while the program ends through Environment.Exit on
''' choice 7 or when input runs out. The module-level usr_choice holds the latest draw-again-or-back
''' answer for whichever module routine is running.
''' </summary>
Module Module1
    ''' <summary>
    ''' Shared scratch for the 1-or-2 answer read by all six module routines. It stays a String so
    ''' IsNumeric can screen the raw text before the numeric comparisons that follow each prompt.
    ''' </summary>
    Private usr_choice As String
    ''' <summary>
    ''' One generator for the whole module, created once when the module initializes, so every draw
    ''' from any module routine advances the same sequence instead of starting from a fresh seed
    ''' each time.
    ''' </summary>
    Dim paper_rand As New Random

    ''' <summary>
    ''' Entry point, also re-entered by Reset, so the banner, start-up message and pause all repeat
    ''' after a reset.
    ''' </summary>
    Sub Main()
        GarneLio_Splash()
        Console.WriteLine("") : Console.WriteLine("") : Console.WriteLine(" Starting GarneLio Paper Randomizer v1.2") : Console.WriteLine(" Please Wait...")
        ' Holds the start-up message on screen for 1.5 seconds, because Main_Body clears the
        ' console as its first step.
        System.Threading.Thread.Sleep(1500)
        Main_Body()
    End Sub

    ''' <summary>
    ''' Shows the menu, gets a choice and runs one handler for it. Module routines and the about
    ''' screen come back here by calling Main_Body again rather than by returning, so each visit to
    ''' the menu is a new call.
    ''' </summary>
    Sub Main_Body()
        Console.Clear()
        Display_Selection()
        Console.WriteLine("Choose your favorite module!") : Console.WriteLine()
        ' GetMainMenuChoice returns only after it reads one of the nine exact strings "1" to "9",
        ' or else it ends the process, so res always holds a single digit here.
        Dim res As String = GetMainMenuChoice()
        If IsNumeric(res) = False Then
            Console.Clear()
            Console.WriteLine("Fatal Error detected, press < ENTER > to return back to main menu")
            Console.ReadLine()
            Console.Clear()
            Display_Selection()
            GetMainMenuChoice()
        End If
        ' res is a String compared with Integer literals, so VB converts it to a number for each
        ' test. With a single digit, each value matches exactly one branch: for example, "6" fails
        ' the first five tests and runs Mechanics1.
        If res = 1 Then
            Core1()
        ElseIf res = 2 Then
            Core2()
        ElseIf res = 3 Then
            FurtherPure1()
        ElseIf res = 4 Then
            Statistics1()
        ElseIf res = 5 Then
            Statistics2()
        ElseIf res = 6 Then
            Mechanics1()
        ElseIf res = 7 Then
            ' Exit code 0 ends the process at once, so nothing after this line runs for choice 7.
            Call System.Environment.Exit(0)
        ElseIf res = 8 Then
            AboutSplash()
        ElseIf res = 9 Then
            Console.Clear()
            ' Clearing first gives Reset an empty screen for its first animation frame.
            Reset()
        End If
        Console.ReadLine()
    End Sub

    ''' <summary>
    ''' Plays a five-frame "Please wait" animation with each frame shown for 300 ms and then
    ''' cleared, about 1.5 seconds in all. It then shows a completion line for 500 ms and restarts
    ''' the whole program through Main.
    ''' </summary>
    Sub Reset()
        Console.WriteLine("Please wait.") : System.Threading.Thread.Sleep(300) : Console.Clear()
        Console.WriteLine("Please wait..") : System.Threading.Thread.Sleep(300) : Console.Clear()
        Console.WriteLine("Please wait...") : System.Threading.Thread.Sleep(300) : Console.Clear()
        Console.WriteLine("Please wait....") : System.Threading.Thread.Sleep(300) : Console.Clear()
        ' This last frame is not cleared, so "Loading Complete!" appears directly beneath it.
        Console.WriteLine("Please wait.....") : System.Threading.Thread.Sleep(300) : Console.WriteLine("Loading Complete!")
        System.Threading.Thread.Sleep(500)
        ' Calling Main rather than Main_Body replays the banner and the 1.5 second start-up pause
        ' before the menu comes back.
        Console.Clear() : Call Main()
    End Sub

    ''' <summary>
    ''' Prompts until the input is exactly one of "1" to "9" and returns that text. With no As
    ''' clause the declared return type is Object, but the value is always the String read from the
    ''' console. Each rejected entry redraws the menu with a hint and retries through a nested call.
    ''' </summary>
    Function GetMainMenuChoice()
        Dim input = "" : Console.Write(" Please enter your choice:  ")
        ' Console.ReadLine returns Nothing when input has ended. No answer can follow, so the
        ' program exits as choice 7 does instead of prompting again.
        input = Console.ReadLine() : Console.WriteLine()
        If input Is Nothing Then Call System.Environment.Exit(0)
        If IsNumeric(input) Then
            ' This test compares strings, not numbers, so numeric text that is not one bare digit
            ' is refused. "12", "0", " 3" and "1.0" all pass IsNumeric but fail here and trigger a
            ' retry.
            If input <> "1" And input <> "2" And input <> "3" And input <> "4" And input <> "5" And input <> "6" And input <> "7" And input <> "8" And input <> "9" Then
                Console.Clear() : Display_Selection() : Console.WriteLine(" M8, I get that you hate maths but please enter something that Is in range...") : Console.WriteLine()
                ' The nested call's answer replaces input, so the value passed back up the chain
                ' is the first entry that passed both tests.
                input = GetMainMenuChoice()
            End If
        ElseIf not IsNumeric(input) Then
            ' Non-numeric text such as "abc", or an empty line, gets its own hint. This branch
            ' catches everything the IsNumeric test above rejected, so every path either returns a
            ' valid digit or asks again.
            Console.Clear() : Display_Selection() : Console.WriteLine(" Please enter a number? Maths Is about number, nothing more...") : Console.WriteLine("")
            input = GetMainMenuChoice()
        End If
        Return input
    End Function

    ''' <summary>
    ''' Prints the fixed menu. The numbers shown here must stay in step with the branches in
    ''' Main_Body and with the strings GetMainMenuChoice accepts.
    ''' </summary>
    Sub Display_Selection()
        Console.WriteLine(" /// Past Paper Randomizer v1.0 \\\") : Console.WriteLine(" --------------------------------")
        Console.WriteLine(" Please choose a module from below") : Console.WriteLine(" --------------------------------")
        Console.WriteLine(" 1. C1") : Console.WriteLine(" 2. C2") : Console.WriteLine(" 3. FP1") : Console.WriteLine(" 4. S1") : Console.WriteLine(" 5. S2") : Console.WriteLine(" 6. M1") : Console.WriteLine(" 7. Exit the Application")
        Console.WriteLine(" 8. About this application...") : Console.WriteLine(" 9. Reset this application!") : Console.WriteLine("")
    End Sub

    ''' <summary>
    ''' Prints a fixed ASCII-art banner and a support line. It reads no input and returns straight
    ''' away, so Main can follow with its start-up message.
    ''' </summary>
    Sub GarneLio_Splash()
        Console.WriteLine("                 _______          _________ _______  _______          ")
        Console.WriteLine("       |\     /|(       )|\     /|\__   __/(  ____ \(  ____ \|\     /|")
        Console.WriteLine("       | )   ( || () () || )   ( |   ) (   | (    \/| (    \/| )   ( |")
        Console.WriteLine("       | |   | || || || || |   | |   | |   | (__    | |      | (___) |")
        Console.WriteLine("       | |   | || |(_)| || |   | |   | |   |  __)   | |      |  ___  |")
        Console.WriteLine("       | |   | || |   | || |   | |   | |   | (      | |      | (   ) |")
        Console.WriteLine("       | (___) || )   ( || (___) |   | |   | (____/\| (____/\| )   ( |")
        Console.WriteLine("       (_______)|/     \|(_______)   )_(   (_______/(_______/|/     \|")
        Console.WriteLine("                         EXCELLENCE IN ELECTRONICS")
        Console.WriteLine("                                   -----") : Console.WriteLine("                   Visit www.GarneLio.example for support")
    End Sub

    ''' <summary>
    ''' Opens a random paper for the first module and then loops on the user's answer. The label
    ''' FindRandomPaper starts a new draw and ReselectOver asks the follow-up question again, and
    ''' both are reached by GoTo within this routine.
    ''' </summary>
    Sub Core1()
FindRandomPaper:
        ' Random.Next(0, 19) excludes its upper bound, so chosen_paper is 0 to 18, nineteen
        ' values, and the Select Case below has exactly one case for each.
        Dim chosen_paper As Integer = paper_rand.Next(0, 19)
        Console.Clear() : Console.WriteLine("This Is Core 1! Application will find a random paper And launch it!") : Console.WriteLine("Please press <ENTER> to find a random paper...")
        ' The number is already drawn before this pause, so pressing Enter only reveals it and
        ' does not affect which paper comes up.
        Console.ReadLine()
        Console.Clear()

        ' Values 0 to 8 give the January papers in year order and 9 to 18 the June ones. The June
        ' run is one paper longer, which is why there are nineteen values rather than eighteen;
        ' for example, 9 opens the earliest June paper and 18 the latest.
        Select Case chosen_paper
            Case Is = 0
                Console.WriteLine("Chosen paper: Jan 2005")
                ' Each case prints its label and hands that paper's address to Process.Start.
                ' Adding a paper means adding a Case and raising the upper bound of Next by one,
                ' or the new case is never drawn.
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12005January.pdf")
            Case Is = 1
                Console.WriteLine("Chosen paper: Jan 2006")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12006January.pdf")
            Case Is = 2
                Console.WriteLine("Chosen paper: Jan 2007")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12007January.pdf")
            Case Is = 3
                Console.WriteLine("Chosen paper: Jan 2008")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12008January.pdf")
            Case Is = 4
                Console.WriteLine("Chosen paper: Jan 2009")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12009January.pdf")
            Case Is = 5
                Console.WriteLine("Chosen paper: Jan 2010")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12010January.pdf")
            Case Is = 6
                Console.WriteLine("Chosen paper: Jan 2011")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12011January.pdf")
            Case Is = 7
                Console.WriteLine("Chosen paper: Jan 2012")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12012January.pdf")
            Case Is = 8
                Console.WriteLine("Chosen paper: Jan 2013")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12013January.pdf")
            Case Is = 9
                Console.WriteLine("Chosen paper: June 2005")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12005May.pdf")
            Case Is = 10
                Console.WriteLine("Chosen paper: June 2006")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12006May.pdf")
            Case Is = 11
                Console.WriteLine("Chosen paper: June 2007")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12007May.pdf")
            Case Is = 12
                Console.WriteLine("Chosen paper: June 2008")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12008May.pdf")
            Case Is = 13
                Console.WriteLine("Chosen paper: June 2009")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12009MayP.pdf")
            Case Is = 14
                Console.WriteLine("Chosen paper: June 2010")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12010May.pdf")
            Case Is = 15
                Console.WriteLine("Chosen paper: June 2011")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12011May.pdf")
            Case Is = 16
                Console.WriteLine("Chosen paper: June 2012")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12012May.pdf")
            Case Is = 17
                Console.WriteLine("Chosen paper: June 2013")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12013May.pdf")
            Case Is = 18
                Console.WriteLine("Chosen paper: June 2014")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C12014May.pdf")
        End Select
' Reached after a paper opens and again after each rejected answer, so the question repeats until
' the user types something that counts as 1 or 2.
ReselectOver:
        Console.WriteLine() : Console.WriteLine("Enter 2 if you like to go back to module selection or Enter 1 if you would like to find another random paper...") : Console.WriteLine("") : Console.Write("Selected option: ")
        usr_choice = Console.ReadLine()
        ' End of input gives Nothing here as well, and the routine ends the process the same way
        ' the menu prompt does.
        If usr_choice Is Nothing Then Call System.Environment.Exit(0)
        ' IsNumeric screens the text first, because the comparisons below convert usr_choice to a
        ' number and would throw on text such as "yes".
        If not IsNumeric(usr_choice) Then
            Console.Clear() : Console.WriteLine("Please enter something that is relevent! Press enter to continue")
            GoTo ReselectOver
        ElseIf usr_choice <> 1 And usr_choice <> 2
            Console.Clear() : Console.WriteLine("Please enter 1 or 2. Any other values will not be accepted!")
            GoTo ReselectOver
        ElseIf usr_choice = 1
            GoTo FindRandomPaper
        End If
        ' Only an answer equal to 2 reaches this line, and it returns to the menu by calling
        ' Main_Body as a new call.
        Call Main_Body()
    End Sub ' CORE1

    ''' <summary>
    ''' Same draw-and-ask loop as Core1, for the second module. Only the heading text and the file
    ''' names in the addresses differ.
    ''' </summary>
    Sub Core2()
FindRandomPaper:
        ' A fresh draw from the shared generator on every pass, giving 0 to 18, with one case
        ' below for each value.
        Dim chosen_paper As Integer = paper_rand.Next(0, 19)
        Console.Clear() : Console.WriteLine("This is Core 2! Application will find a random paper and launch it!") : Console.WriteLine("Please press <ENTER> to find a random paper...")
        Console.ReadLine() : Console.Clear()

        ' Same layout as Core1: 0 to 8 pick January papers and 9 to 18 pick June papers, in year
        ' order.
        Select Case chosen_paper
            Case Is = 0
                Console.WriteLine("Chosen paper: Jan 2005")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22005January.pdf")
            Case Is = 1
                Console.WriteLine("Chosen paper: Jan 2006")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22006January.pdf")
            Case Is = 2
                Console.WriteLine("Chosen paper: Jan 2007")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22007January.pdf")
            Case Is = 3
                Console.WriteLine("Chosen paper: Jan 2008")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22008January.pdf")
            Case Is = 4
                Console.WriteLine("Chosen paper: Jan 2009")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22009January.pdf")
            Case Is = 5
                Console.WriteLine("Chosen paper: Jan 2010")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22010January.pdf")
            Case Is = 6
                Console.WriteLine("Chosen paper: Jan 2011")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22011January.pdf")
            Case Is = 7
                Console.WriteLine("Chosen paper: Jan 2012")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22012January.pdf")
            Case Is = 8
                Console.WriteLine("Chosen paper: Jan 2013")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22013January.pdf")
            Case Is = 9
                Console.WriteLine("Chosen paper: June 2005")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22005May.pdf")
            Case Is = 10
                Console.WriteLine("Chosen paper: June 2006")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22006May.pdf")
            Case Is = 11
                Console.WriteLine("Chosen paper: June 2007")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22007May.pdf")
            Case Is = 12
                Console.WriteLine("Chosen paper: June 2008")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22008May.pdf")
            Case Is = 13
                Console.WriteLine("Chosen paper: June 2009")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22009MayP.pdf")
            Case Is = 14
                Console.WriteLine("Chosen paper: June 2010")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22010May.pdf")
            Case Is = 15
                Console.WriteLine("Chosen paper: June 2011")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22011May.pdf")
            Case Is = 16
                Console.WriteLine("Chosen paper: June 2012")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22012May.pdf")
            Case Is = 17
                Console.WriteLine("Chosen paper: June 2013")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22013May.pdf")
            Case Is = 18
                Console.WriteLine("Chosen paper: June 2014")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/C22014May.pdf")
        End Select
' The question repeats here after every rejected answer, without drawing again.
ReselectOver:
        Console.WriteLine() : Console.WriteLine("Enter 2 if you like to go back to module selection or Enter 1 if you would like to find another random paper...") : Console.WriteLine("") : Console.Write("Selected option: ")
        usr_choice = Console.ReadLine()
        If usr_choice Is Nothing Then Call System.Environment.Exit(0)
        ' The text must pass IsNumeric before the comparisons below convert it to a number.
        If not IsNumeric(usr_choice) Then
            Console.Clear() : Console.WriteLine("Please enter something that is relevent! Press enter to continue")
            GoTo ReselectOver
        ElseIf usr_choice <> 1 And usr_choice <> 2
            Console.Clear() : Console.WriteLine("Please enter 1 or 2. Any other values will not be accepted!")
            GoTo ReselectOver
        ElseIf usr_choice = 1
            ' Going back to FindRandomPaper re-runs the Dim, so a new paper is drawn.
            GoTo FindRandomPaper
        End If
        ' An answer of 2 falls through to here and shows the menu again through a new Main_Body
        ' call.
        Call Main_Body()
    End Sub ' CORE2

    ''' <summary>
    ''' Draw-and-ask loop for the third menu entry, built the same way as Core1 but using the FP1
    ''' file names.
    ''' </summary>
    Sub FurtherPure1()
FindRandomPaper:
        ' Next(0, 19) yields 0 to 18, and each value has a case below, so every draw opens exactly
        ' one document.
        Dim chosen_paper As Integer = paper_rand.Next(0, 19)
        Console.Clear() : Console.WriteLine("This is Further Pure 1! Application will find a random paper and launch it!") : Console.WriteLine("Please press <ENTER> to find a random paper...")
        Console.ReadLine() : Console.Clear()

        ' Cases 0 to 8 are January papers and 9 to 18 are June papers. Keep this split and the
        ' range of Next in step if you add papers.
        Select Case chosen_paper
            Case Is = 0
                Console.WriteLine("Chosen paper: Jan 2005")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12005January.pdf")
            Case Is = 1
                Console.WriteLine("Chosen paper: Jan 2006")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12006January.pdf")
            Case Is = 2
                Console.WriteLine("Chosen paper: Jan 2007")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12007January.pdf")
            Case Is = 3
                Console.WriteLine("Chosen paper: Jan 2008")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12008January.pdf")
            Case Is = 4
                Console.WriteLine("Chosen paper: Jan 2009")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12009January.pdf")
            Case Is = 5
                Console.WriteLine("Chosen paper: Jan 2010")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12010January.pdf")
            Case Is = 6
                Console.WriteLine("Chosen paper: Jan 2011")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12011January.pdf")
            Case Is = 7
                Console.WriteLine("Chosen paper: Jan 2012")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12012January.pdf")
            Case Is = 8
                Console.WriteLine("Chosen paper: Jan 2013")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12013January.pdf")
            Case Is = 9
                Console.WriteLine("Chosen paper: June 2005")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12005May.pdf")
            Case Is = 10
                Console.WriteLine("Chosen paper: June 2006")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12006May.pdf")
            Case Is = 11
                Console.WriteLine("Chosen paper: June 2007")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12007May.pdf")
            Case Is = 12
                Console.WriteLine("Chosen paper: June 2008")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12008May.pdf")
            Case Is = 13
                Console.WriteLine("Chosen paper: June 2009")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12009MayP.pdf")
            Case Is = 14
                Console.WriteLine("Chosen paper: June 2010")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12010May.pdf")
            Case Is = 15
                Console.WriteLine("Chosen paper: June 2011")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12011May.pdf")
            Case Is = 16
                Console.WriteLine("Chosen paper: June 2012")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12012May.pdf")
            Case Is = 17
                Console.WriteLine("Chosen paper: June 2013")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12013May.pdf")
            Case Is = 18
                Console.WriteLine("Chosen paper: June 2014")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/FP12014May.pdf")
        End Select

' Entry point of the follow-up question, jumped back to after each invalid answer.
ReselectOver:
        Console.WriteLine() : Console.WriteLine("Enter 2 if you like to go back to module selection or Enter 1 if you would like to find another random paper...") : Console.WriteLine("") : Console.Write("Selected option: ")
        usr_choice = Console.ReadLine()
        ' Ends the process when input has run out, matching the other prompts.
        If usr_choice Is Nothing Then Call System.Environment.Exit(0)
        ' Screens out non-numeric text so the numeric comparisons below cannot fail on it.
        If not IsNumeric(usr_choice) Then
            Console.Clear() : Console.WriteLine("Please enter something that is relevent! Press enter to continue")
            GoTo ReselectOver
        ElseIf usr_choice <> 1 And usr_choice <> 2
            Console.Clear() : Console.WriteLine("Please enter 1 or 2. Any other values will not be accepted!")
            GoTo ReselectOver
        ElseIf usr_choice = 1
            ' Jumping to FindRandomPaper draws a new number and shows the Enter prompt again.
            GoTo FindRandomPaper
        End If
        ' Back to the menu as a new Main_Body call rather than a return.
        Call Main_Body()
    End Sub

    ''' <summary>
    ''' Draw-and-ask loop for the fourth menu entry, the S1 papers, using the same structure as the
    ''' other module routines.
    ''' </summary>
    Sub Statistics1()
FindRandomPaper:
        ' A value from 0 to 18 drawn from the shared paper_rand, so the sequence continues across
        ' modules.
        Dim chosen_paper As Integer = paper_rand.Next(0, 19)
        Console.Clear() : Console.WriteLine("This is Statistics 1! Application will find a random paper and launch it!") : Console.WriteLine("Please press <ENTER> to find a random paper...")
        Console.ReadLine() : Console.Clear()

        ' January papers use 0 to 8 and June papers 9 to 18; for example, a draw of 12 opens the
        ' fourth June paper.
        Select Case chosen_paper
            Case Is = 0
                Console.WriteLine("Chosen paper: Jan 2005")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12005January.pdf")
            Case Is = 1
                Console.WriteLine("Chosen paper: Jan 2006")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12006January.pdf")
            Case Is = 2
                Console.WriteLine("Chosen paper: Jan 2007")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12007January.pdf")
            Case Is = 3
                Console.WriteLine("Chosen paper: Jan 2008")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12008January.pdf")
            Case Is = 4
                Console.WriteLine("Chosen paper: Jan 2009")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12009January.pdf")
            Case Is = 5
                Console.WriteLine("Chosen paper: Jan 2010")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12010January.pdf")
            Case Is = 6
                Console.WriteLine("Chosen paper: Jan 2011")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12011January.pdf")
            Case Is = 7
                Console.WriteLine("Chosen paper: Jan 2012")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12012January.pdf")
            Case Is = 8
                Console.WriteLine("Chosen paper: Jan 2013")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12013January.pdf")
            Case Is = 9
                Console.WriteLine("Chosen paper: June 2005")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12005May.pdf")
            Case Is = 10
                Console.WriteLine("Chosen paper: June 2006")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12006May.pdf")
            Case Is = 11
                Console.WriteLine("Chosen paper: June 2007")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12007May.pdf")
            Case Is = 12
                Console.WriteLine("Chosen paper: June 2008")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12008May.pdf")
            Case Is = 13
                Console.WriteLine("Chosen paper: June 2009")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12009MayP.pdf")
            Case Is = 14
                Console.WriteLine("Chosen paper: June 2010")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12010May.pdf")
            Case Is = 15
                Console.WriteLine("Chosen paper: June 2011")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12011May.pdf")
            Case Is = 16
                Console.WriteLine("Chosen paper: June 2012")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12012May.pdf")
            Case Is = 17
                Console.WriteLine("Chosen paper: June 2013")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12013May.pdf")
            Case Is = 18
                Console.WriteLine("Chosen paper: June 2014")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S12014May.pdf")
        End Select
' The follow-up question loops here until the answer counts as 1 or 2.
ReselectOver:
        Console.WriteLine() : Console.WriteLine("Enter 2 if you like to go back to module selection or Enter 1 if you would like to find another random paper...") : Console.WriteLine("") : Console.Write("Selected option: ")
        usr_choice = Console.ReadLine()
        If usr_choice Is Nothing Then Call System.Environment.Exit(0)
        ' Non-numeric answers are refused here before any conversion is attempted.
        If not IsNumeric(usr_choice) Then
            Console.Clear() : Console.WriteLine("Please enter something that is relevent! Press enter to continue")
            GoTo ReselectOver
        ElseIf usr_choice <> 1 And usr_choice <> 2
            Console.Clear() : Console.WriteLine("Please enter 1 or 2. Any other values will not be accepted!")
            GoTo ReselectOver
        ElseIf usr_choice = 1
            ' A new draw and a new Enter prompt for the same module.
            GoTo FindRandomPaper
        End If
        ' Leaves the module by calling Main_Body again.
        Call Main_Body()
    End Sub

    ''' <summary>
    ''' Draw-and-ask loop for the fifth menu entry, the S2 papers, matching the other module
    ''' routines apart from its text and addresses.
    ''' </summary>
    Sub Statistics2()
FindRandomPaper:
        ' Next excludes 19, so chosen_paper runs from 0 to 18.
        Dim chosen_paper As Integer = paper_rand.Next(0, 19)
        Console.Clear() : Console.WriteLine("This is Statistics 2! Application will find a random paper and launch it!") : Console.WriteLine("Please press <ENTER> to find a random paper...")
        Console.ReadLine() : Console.Clear()

        ' 0 to 8 pick January papers and 9 to 18 pick June papers, in year order.
        Select Case chosen_paper
            Case Is = 0
                Console.WriteLine("Chosen paper: Jan 2005")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22005January.pdf")
            Case Is = 1
                Console.WriteLine("Chosen paper: Jan 2006")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22006January.pdf")
            Case Is = 2
                Console.WriteLine("Chosen paper: Jan 2007")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22007January.pdf")
            Case Is = 3
                Console.WriteLine("Chosen paper: Jan 2008")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22008January.pdf")
            Case Is = 4
                Console.WriteLine("Chosen paper: Jan 2009")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22009January.pdf")
            Case Is = 5
                Console.WriteLine("Chosen paper: Jan 2010")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22010January.pdf")
            Case Is = 6
                Console.WriteLine("Chosen paper: Jan 2011")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22011January.pdf")
            Case Is = 7
                Console.WriteLine("Chosen paper: Jan 2012")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22012January.pdf")
            Case Is = 8
                Console.WriteLine("Chosen paper: Jan 2013")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22013January.pdf")
            Case Is = 9
                Console.WriteLine("Chosen paper: June 2005")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22005May.pdf")
            Case Is = 10
                Console.WriteLine("Chosen paper: June 2006")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22006May.pdf")
            Case Is = 11
                Console.WriteLine("Chosen paper: June 2007")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22007May.pdf")
            Case Is = 12
                Console.WriteLine("Chosen paper: June 2008")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22008May.pdf")
            Case Is = 13
                Console.WriteLine("Chosen paper: June 2009")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22009MayP.pdf")
            Case Is = 14
                Console.WriteLine("Chosen paper: June 2010")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22010May.pdf")
            Case Is = 15
                Console.WriteLine("Chosen paper: June 2011")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22011May.pdf")
            Case Is = 16
                Console.WriteLine("Chosen paper: June 2012")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22012May.pdf")
            Case Is = 17
                Console.WriteLine("Chosen paper: June 2013")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22013May.pdf")
            Case Is = 18
                Console.WriteLine("Chosen paper: June 2014")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/S22014May.pdf")
        End Select
' Re-asked after every invalid answer; the paper already opened is not drawn again.
ReselectOver:
        Console.WriteLine() : Console.WriteLine("Enter 2 if you like to go back to module selection or Enter 1 if you would like to find another random paper...") : Console.WriteLine("") : Console.Write("Selected option: ")
        usr_choice = Console.ReadLine()
        If usr_choice Is Nothing Then Call System.Environment.Exit(0)
        ' IsNumeric guards the numeric comparisons that follow.
        If not IsNumeric(usr_choice) Then
            Console.Clear() : Console.WriteLine("Please enter something that is relevent! Press enter to continue")
            GoTo ReselectOver
        ElseIf usr_choice <> 1 And usr_choice <> 2
            Console.Clear() : Console.WriteLine("Please enter 1 or 2. Any other values will not be accepted!")
            GoTo ReselectOver
        ElseIf usr_choice = 1
            ' Draws again for this module.
            GoTo FindRandomPaper
        End If
        ' Returns to the menu through a new Main_Body call.
        Call Main_Body()
    End Sub

    ''' <summary>
    ''' Draw-and-ask loop for the sixth menu entry, the M1 papers, built the same way as the other
    ''' five module routines.
    ''' </summary>
    Sub Mechanics1()
FindRandomPaper:
        ' Each pass draws 0 to 18 from the shared generator.
        Dim chosen_paper As Integer = paper_rand.Next(0, 19)
        Console.Clear() : Console.WriteLine("This is Mechanics 1! Application will find a random paper and launch it!") : Console.WriteLine("Please press <ENTER> to find a random paper...")
        Console.ReadLine() : Console.Clear()

        ' Cases 0 to 8 cover January papers and 9 to 18 June papers. The range of Next must match
        ' the highest case plus one.
        Select Case chosen_paper
            Case Is = 0
                Console.WriteLine("Chosen paper: Jan 2005")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12005January.pdf")
            Case Is = 1
                Console.WriteLine("Chosen paper: Jan 2006")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12006January.pdf")
            Case Is = 2
                Console.WriteLine("Chosen paper: Jan 2007")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12007January.pdf")
            Case Is = 3
                Console.WriteLine("Chosen paper: Jan 2008")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12008January.pdf")
            Case Is = 4
                Console.WriteLine("Chosen paper: Jan 2009")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12009January.pdf")
            Case Is = 5
                Console.WriteLine("Chosen paper: Jan 2010")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12010January.pdf")
            Case Is = 6
                Console.WriteLine("Chosen paper: Jan 2011")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12011January.pdf")
            Case Is = 7
                Console.WriteLine("Chosen paper: Jan 2012")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12012January.pdf")
            Case Is = 8
                Console.WriteLine("Chosen paper: Jan 2013")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12013January.pdf")
            Case Is = 9
                Console.WriteLine("Chosen paper: June 2005")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12005May.pdf")
            Case Is = 10
                Console.WriteLine("Chosen paper: June 2006")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12006May.pdf")
            Case Is = 11
                Console.WriteLine("Chosen paper: June 2007")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12007May.pdf")
            Case Is = 12
                Console.WriteLine("Chosen paper: June 2008")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12008May.pdf")
            Case Is = 13
                Console.WriteLine("Chosen paper: June 2009")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12009MayP.pdf")
            Case Is = 14
                Console.WriteLine("Chosen paper: June 2010")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12010May.pdf")
            Case Is = 15
                Console.WriteLine("Chosen paper: June 2011")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12011May.pdf")
            Case Is = 16
                Console.WriteLine("Chosen paper: June 2012")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12012May.pdf")
            Case Is = 17
                Console.WriteLine("Chosen paper: June 2013")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12013May.pdf")
            Case Is = 18
                Console.WriteLine("Chosen paper: June 2014")
                Call Diagnostics.Process.Start("http://vle.woodhouse.ac.uk/topicdocs/maths/PastPapersfile/M12014May.pdf")
        End Select
' The follow-up question restarts here after each rejected answer.
ReselectOver:
        Console.WriteLine() : Console.WriteLine("Enter 2 if you like to go back to module selection or Enter 1 if you would like to find another random paper...") : Console.WriteLine("") : Console.Write("Selected option: ")
        usr_choice = Console.ReadLine()
        ' When input has ended, the process exits instead of prompting again.
        If usr_choice Is Nothing Then Call System.Environment.Exit(0)
        ' Text that is not numeric is refused before the numeric tests.
        If not IsNumeric(usr_choice) Then
            Console.Clear() : Console.WriteLine("Please enter something that is relevent! Press enter to continue")
            GoTo ReselectOver
        ElseIf usr_choice <> 1 And usr_choice <> 2
            Console.Clear() : Console.WriteLine("Please enter 1 or 2. Any other values will not be accepted!")
            GoTo ReselectOver
        ElseIf usr_choice = 1
            ' Returns to the top of the routine for a new draw.
            GoTo FindRandomPaper
        End If
        ' An answer of 2 returns to the menu by a new call to Main_Body.
        Call Main_Body()
    End Sub

    ''' <summary>
    ''' Shows fixed information about the program, waits for Enter, then clears the screen and shows
    ''' the menu again through a new Main_Body call.
    ''' </summary>
    Sub AboutSplash()
        Console.Clear()
        Console.WriteLine("This program has been created by Sam Carter")
        Console.WriteLine("") : Console.WriteLine("A fun and fast way of finding a random paper for you favorite maths modules!") : Console.WriteLine("")
        ' Both {0} placeholders take the single argument Chr(169), so the same character appears
        ' twice in this line.
        Console.WriteLine("Version 1.2 {0} Mr Sam Carter {0} GarneLio Electronics", Chr(169))
        Console.WriteLine("") : Console.WriteLine("-------------------------------------------") : Console.WriteLine("Developer:       GarneLio Electronics") : Console.WriteLine("Last Updated:    30/03/2016")
        Console.WriteLine("Current Version: 1.2") : Console.WriteLine("Support:         garnelio.example/applications") : Console.WriteLine("-------------------------------------------") : Console.WriteLine("")
        Console.WriteLine("Press <ENTER> to go back to main menu")
        ' Blocks until Enter is pressed, so the information stays on screen until the user leaves
        ' it.
        Console.ReadLine()
        Console.Clear() : Call Main_Body()
    End Sub

End Module
