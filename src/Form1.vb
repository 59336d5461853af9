''' <summary>
''' Runs a timed quiz in which the student is shown one of twenty short programs spread over five
''' text boxes, each with exactly one wrong entry, and must find and correct it. Button1_Click picks
''' the program number np, fills the boxes through display_program and starts a countdown that
''' Timer1_Tick keeps in Label17 as "m:ss". Clicking a box unlocks it until focus leaves. The
''' MouseClick handlers use the shared counter nt to end the round on a second wrong pick.
''' Button2_Click first checks the edited box against accepted spellings and, once relabelled "Quit
''' Now", exits. Every round end adds to attempts, hides the program through screen_disappear, and
''' either offers a new program or, at attemptsMax, shows the score through display_fnl_score.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Spaces are stripped by trim_input. Only its leading number, read through Val, feeds the
    ''' security code.
    ''' </summary>
    Dim sn As String = "" 'Student Number
    ''' <summary>
    ''' Set by Button1_Click to 1 to 20. It selects the box texts in display_program, the right box
    ''' in each MouseClick handler and the accepted answers in Button2_Click, so all three must
    ''' agree for every value.
    ''' </summary>
    Dim np As Int32 'Programme Number
    ''' <summary>
    ''' Reset to 0 for each program. Any click on any box raises it, so a wrong click shows the hint
    ''' only if no box was clicked before in that program.
    ''' </summary>
    Dim nt As Int32 = 0 'Number of Times clicked wrong answer
    ''' <summary>
    ''' Raised once for each ended round, whether by Confirm, time out or a second wrong pick. Each
    ''' call to display_fnl_score comes after such a raise or an above-zero check, so its division
    ''' always has attempts of at least 1.
    ''' </summary>
    Dim attempts As Double 'Number of total attempts taken
    ''' <summary>
    ''' Once attempts reaches this, a round ends with the score list instead of a "Next Program"
    ''' button.
    ''' </summary>
    Dim attemptsMax As Integer = 5 'Max attempts allowed
    ''' <summary>
    ''' Only Button2_Click raises this, by one for each accepted answer.
    ''' </summary>
    Dim numCorrect As Double = 0 'Total correct answers given

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'This subroutine outputs the startup screen
        txtInstr.Text = "This tool will randomly display a test program. Each program contains ONE and only ONE mistake. You are required to identify the mistake and correct it." & vbCrLf & vbCrLf & "Click on a textbox to enable it and apply a change in it. If you click the incorrect textbox, you will be allowed one more attempt to identify the correct textbox and apply the change in it." & vbCrLf & vbCrLf & "Once you are sure you have entered the correct answer, click the ‘Confirm’ button. If the answer is incorrect, you will be given another test program to try. However, you will only be allowed a maximum of 5 separate attempts. If the answer is right, your score will be printed out and the program will quit."

    End Sub

    ''' <summary>
    ''' Also handles "Next Program". Each call resets the per-program state (nt, the clock) but
    ''' keeps attempts and numCorrect across programs. np must be chosen before display_program
    ''' runs, since that sub reads it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Starts or continues the quiz
        Dim rand_nump As New Random

        ' Random.Next excludes its upper bound, so np is 1 to 20. A new Random is built on every
        ' click.
        np = rand_nump.Next(1, 21)
        ' Every program, once corrected, computes 4950, which is the value of this sum.
        Label14.Text = "  total = 1 + 2 + 3 + 4 + 5 + ... + 99           "

        Label2.Visible = True
        Label3.Visible = True
        Label4.Visible = True
        Label5.Visible = True
        Label6.Visible = True
        Label7.Visible = True
        Label11.Visible = True
        Label12.Visible = True

        Label15.Visible = True

        TextBox1.Visible = True
        TextBox2.Visible = True
        TextBox3.Visible = True
        TextBox4.Visible = True
        TextBox6.Visible = True
        TextBox8.Visible = False

        ' Boxes start locked. Only a MouseClick handler unlocks one, and its Leave handler locks
        ' it again.
        TextBox1.ReadOnly = True
        TextBox2.ReadOnly = True
        TextBox3.ReadOnly = True
        TextBox4.ReadOnly = True
        TextBox6.ReadOnly = True

        ' The box is hidden from here on, so later clicks reread the same text.
        sn = trim_input(txtStntNum.Text)

        txtInstr.Visible = False
        lblStntNum.Visible = False
        txtStntNum.Visible = False

        Button2.Visible = True
        Button2.Text = "Confirm"

        ' Kept hidden until the round ends, so a new program cannot be drawn mid-round.
        Button1.Visible = False
        ' Must be cleared for each program, or a wrong click in the previous one would count
        ' against this one.
        nt = 0
        Call display_program()
        Timer1.Enabled = True
        Label17.Visible = True

        ' Timer1_Tick reads the first character as minutes and the last two as seconds, so any
        ' start value must keep one minute digit, a colon and two second digits.
        Label17.Text = "5:00"


    End Sub

    ''' <summary>
    ''' Hides the program boxes and their labels, but leaves Label17, Label14, TextBox8, the buttons
    ''' and the score list, so the round's message and the next choice stay on screen.
    ''' </summary>
    Private Sub screen_disappear()
        'Screen wipeout
        TextBox1.Visible = False
        TextBox2.Visible = False
        TextBox3.Visible = False
        TextBox4.Visible = False
        TextBox6.Visible = False

        Label2.Visible = False
        Label3.Visible = False
        Label4.Visible = False
        Label5.Visible = False
        Label6.Visible = False
        Label7.Visible = False
        Label11.Visible = False
        Label12.Visible = False

        Label15.Visible = False

    End Sub

    ''' <summary>
    ''' Button2_Click compares the result with answers written without spaces. Example: " total =
    ''' total + i " becomes "total=total+i". Only the space character is dropped inside the text,
    ''' not tabs. Empty input returns "".
    ''' </summary>
    Public Function trim_input(ByVal str As String) As String
        'Takes input, removes leading/trailing/middle spaces, returns resulting string
        Dim str_letter As String = ""
        Dim str_output As String = ""

        str = str.Trim

        ' Copies the string one character at a time, keeping all but spaces.
        For i As Integer = 0 To str.Length - 1
            str_letter = str.Substring(i, 1)
            If str_letter <> " " Then
                str_output += str_letter
            End If
        Next

        Return str_output

    End Function


    ''' <summary>
    ''' The list is cleared first, so a second call, as on the quit path, replaces the old figures
    ''' with current counts.
    ''' </summary>
    Private Sub display_fnl_score()
        'Displays final score components and security code
        Dim pr_line As String = "{0,-17}{1,6}"

        Label16.Visible = True
        ListBox1.Visible = True

        ListBox1.Items.Clear()

        ListBox1.Items.Add(String.Format(pr_line, "Total Attempts: ", attempts))
        ListBox1.Items.Add(String.Format(pr_line, "Number Correct: ", numCorrect))
        ListBox1.Items.Add("")
        ' Example: 2 correct out of 3 attempts gives 66.67, which CInt rounds to 67, shown as
        ' "67/100".
        ListBox1.Items.Add(String.Format(pr_line, "FINAL SCORE: ", (CInt(numCorrect / attempts * 100) & "/100")))

        ' Because Mod binds more loosely than *, this is (2 × Val(sn)) Mod 10, taken Mod 10 again.
        ' Val gives 0 when sn has no leading number. Example: sn "1237" gives 2474 Mod 10 = 4. A
        ' whole-number sn always yields an even digit.
        ListBox1.Items.Add(String.Format(pr_line, "SECURITY CODE: ", ("" & (2 * Val(sn) Mod 10) Mod 10)))



    End Sub
    ''' <summary>
    ''' Each tick takes one second off the "m:ss" text in Label17, which is the only store of the
    ''' remaining time. Example: "5:00" becomes "4:59", and "0:00" borrows into minute -1, which
    ''' ends the round.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Implements timer periodic timer controls
        Dim flenL As Integer = Label17.Text.Length
        Dim sc, mn As Integer

        ' The seconds are the last two characters and the minutes the first character only.
        sc = CInt(Label17.Text.Substring(flenL - 2, 2))
        mn = CInt(Label17.Text.Substring(0, 1))

        ' Adding 59 and taking Mod 60 subtracts one with wraparound, so 00 becomes 59. That wrap
        ' is the cue to borrow a minute.
        sc = (sc + 59) Mod 60 'this is negative 1
        If sc = 59 Then
            mn -= 1
        End If

        ' Stopping the timer first prevents a second timeout. Label17 is left showing "0:00".
        If mn < 0 Then
            Timer1.Enabled = False
            ' A timeout uses up an attempt exactly as a wrong Confirm does.
            attempts += 1

            If attempts < attemptsMax Then
                Button1.Visible = True
                Button1.Text = "Next Program"
                TextBox8.Visible = True
                TextBox8.Text = "SORRY. Time is up."
            Else
                Call display_fnl_score()
            End If

            '(clock runs out)
            Button2.Text = "Quit Now"

            Call screen_disappear()

        Else
            ' Pads the seconds to two digits, so the next tick's two-character Substring still
            ' reads them: 5 seconds shows as "4:05", not "4:5".
            If sc < 10 Then
                Label17.Text = mn & ":0" & sc
            Else
                Label17.Text = mn & ":" & sc
            End If
        End If

    End Sub

    ''' <summary>
    ''' Together with the MouseClick handler, this limits editing to the box last clicked, and only
    ''' until focus moves away.
    ''' </summary>
    Private Sub TextBox1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        'Makes textbox 1 read-only again
        TextBox1.ReadOnly = True

    End Sub

    Private Sub TextBox2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Leave
        'Makes textbox 2 read-only again
        TextBox2.ReadOnly = True

    End Sub

    Private Sub TextBox3_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.Leave
        'Makes textbox 3 read-only again
        TextBox3.ReadOnly = True

    End Sub

    Private Sub TextBox4_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.Leave
        'Makes textbox 4 read-only again
        TextBox4.ReadOnly = True

    End Sub

    Private Sub TextBox6_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.Leave
        'Makes textbox 6 read-only again
        TextBox6.ReadOnly = True

    End Sub



    ''' <summary>
    ''' TextBox1 holds the mistake in programs 1, 5, 14 and 20, the same numbers for which
    ''' Button2_Click checks TextBox1. Each of the 20 program numbers appears in exactly one box's
    ''' list across the five handlers.
    ''' </summary>
    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.MouseClick
        'Allows the user to click and enter in the textbox

        TextBox1.ReadOnly = False

        ' A click on the right box only raises nt. So clicking it and then any wrong box already
        ' ends the round.
        Select Case np

            Case 1
                nt += 1
            Case 5
                nt += 1
            Case 14
                nt += 1
            Case 20
                nt += 1

            ' After a first wrong pick this box stays editable, but Button2_Click reads only the
            ' box for np, so edits here never affect the result.
            Case Else

                Select Case nt

                    Case 0
                        MsgBox("This isn't where the error is. You still have 1 more chance.", , "Hint")
                        nt += 1

                    Case Else
                        ' A second wrong choice uses up an attempt the same way a wrong Confirm
                        ' does, including the final score at the fifth, and stops the clock
                        ' before the message box, so a tick cannot time out the program too.
                        Timer1.Enabled = False
                        attempts += 1
                        MsgBox("That was your last chance. Only 2 attempts allowed.", , "Hint")
                        TextBox8.Visible = True
                        TextBox8.Text = attempts & " out of " & attemptsMax & " attempts over. "

                        If attempts < attemptsMax Then
                            Button1.Visible = True
                            Button1.Text = "Next Program"
                        Else
                            Call display_fnl_score()
                        End If

                        Button2.Text = "Quit Now"

                        Call screen_disappear()
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' TextBox2 holds the mistake in programs 10, 11 and 19. The logic matches TextBox1_MouseClick,
    ''' including the attempt used on a second wrong pick.
    ''' </summary>
    Private Sub TextBox2_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.MouseClick
        'Allows the user to click and enter in the textbox
        TextBox2.ReadOnly = False

        Select Case np

            Case 10
                nt += 1
            Case 11
                nt += 1
            Case 19
                nt += 1

            Case Else

                Select Case nt

                    Case 0
                        MsgBox("This isn't where the error is. You still have 1 more chance.", , "Hint")
                        nt += 1

                    Case Else
                        ' The box was unlocked above, and screen_disappear hides it before any
                        ' edit can follow.
                        Timer1.Enabled = False
                        attempts += 1
                        MsgBox("That was your last chance. Only 2 attempts allowed..", , "Hint")
                        TextBox8.Visible = True
                        TextBox8.Text = attempts & " out of " & attemptsMax & " attempts over."

                        If attempts < attemptsMax Then
                            Button1.Visible = True
                            Button1.Text = "Next Program"
                        Else
                            Call display_fnl_score()
                        End If

                        Button2.Text = "Quit Now"

                        Call screen_disappear()
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' TextBox3 holds the mistake in programs 2, 6, 7, 8, 9, 13, 16 and 17. These must stay in step
    ''' with the cases where Button2_Click reads TextBox3.
    ''' </summary>
    Private Sub TextBox3_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.MouseClick
        'Allows the user to click and enter in the textbox
        TextBox3.ReadOnly = False

        Select Case np

            Case 2
                nt += 1
            Case 6
                nt += 1
            Case 7
                nt += 1
            Case 8
                nt += 1
            Case 9
                nt += 1
            Case 13
                nt += 1
            Case 16
                nt += 1
            Case 17
                nt += 1

            Case Else

                Select Case nt

                    Case 0
                        MsgBox("This isn't where the error is. You still have 1 more chance.", , "Hint")
                        nt += 1

                    Case Else
                        Timer1.Enabled = False
                        attempts += 1
                        MsgBox("That was your last chance. Only 2 attempts allowed.", , "Hint")
                        TextBox8.Visible = True
                        TextBox8.Text = attempts & " out of " & attemptsMax & " attempts over."

                        If attempts < attemptsMax Then
                            Button1.Visible = True
                            Button1.Text = "Next Program"
                        Else
                            Call display_fnl_score()
                        End If

                        Button2.Text = "Quit Now"


                        Call screen_disappear()

                End Select
        End Select

    End Sub

    ''' <summary>
    ''' TextBox4 holds the mistake in programs 3, 12, 15 and 18. These must stay in step with the
    ''' cases where Button2_Click reads TextBox4.
    ''' </summary>
    Private Sub TextBox4_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.MouseClick
        'Allows the user to click and enter in the textbox
        TextBox4.ReadOnly = False

        Select Case np

            Case 3
                nt += 1
            Case 12
                nt += 1
            Case 15
                nt += 1
            Case 18
                nt += 1

            Case Else

                Select Case nt

                    Case 0
                        MsgBox("This isn't where the error is. You still have 1 more chance.", , "Hint")
                        nt += 1

                    Case Else
                        Timer1.Enabled = False
                        attempts += 1
                        MsgBox("That was your last chance. Only 2 attempts allowed.", , "Hint")
                        TextBox8.Visible = True
                        TextBox8.Text = attempts & " out of " & attemptsMax & " attempts over."

                        If attempts < attemptsMax Then
                            Button1.Visible = True
                            Button1.Text = "Next Program"
                        Else
                            Call display_fnl_score()
                        End If

                        Button2.Text = "Quit Now"


                        Call screen_disappear()

                End Select
        End Select

    End Sub

    ''' <summary>
    ''' TextBox6 holds the mistake only in program 4.
    ''' </summary>
    Private Sub TextBox6_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.MouseClick
        'Allows the user to click and enter in the textbox
        TextBox6.ReadOnly = False

        Select Case np
            Case 4
                nt += 1

            Case Else

                Select Case nt

                    Case 0
                        MsgBox("This isn't where the error is. You still have 1 more chance.", , "Hint")
                        nt += 1

                    Case Else
                        Timer1.Enabled = False
                        attempts += 1
                        MsgBox("That was your last chance. Only 2 attempts allowed.", , "Hint")
                        TextBox8.Visible = True
                        TextBox8.Text = attempts & " out of " & attemptsMax & " attempts over."

                        If attempts < attemptsMax Then
                            Button1.Visible = True
                            Button1.Text = "Next Program"
                        Else
                            Call display_fnl_score()
                        End If

                        Button2.Text = "Quit Now"


                        Call screen_disappear()

                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Read the boxes as: total starts at TextBox1, i starts at TextBox2, the loop runs while i
    ''' passes TextBox3, and TextBox4 then TextBox6 form the body. With one entry changed to an
    ''' accepted answer, each program ends with total 4950. Example for program 1: starting total at
    ''' 0 instead of 2 gives 0+1+…+99 = 4950.
    ''' </summary>
    Private Sub display_program()
        Select Case np
            Case 1
                TextBox1.Text = "2"
                TextBox2.Text = "0"
                TextBox3.Text = "< 100"
                TextBox4.Text = "total = total + i"
                TextBox6.Text = "i = i + 1"
            Case 2
                TextBox1.Text = "0"
                TextBox2.Text = "1"
                TextBox3.Text = "<=100"
                TextBox4.Text = "total = total + i"
                TextBox6.Text = "i = i + 1"
            Case 3
                TextBox1.Text = "0"
                TextBox2.Text = "1"
                TextBox3.Text = "< 100"
                TextBox4.Text = "total = i"
                TextBox6.Text = "i = i + 1"
            ' Stepping by 2 sums only even i. Button2_Click accepts only a step of 1 here.
            Case 4
                TextBox1.Text = "0"
                TextBox2.Text = "0"
                TextBox3.Text = "< 100"
                TextBox4.Text = "total = total + i"
                TextBox6.Text = "i = i + 2"
            Case 5
                TextBox1.Text = "2"
                TextBox2.Text = "1"
                TextBox3.Text = "< 98"
                TextBox4.Text = "total = total + i + 2"
                TextBox6.Text = "i = i + 1"
            Case 6
                TextBox1.Text = "3"
                TextBox2.Text = "1"
                TextBox3.Text = "< 100"
                TextBox4.Text = "total = total + i + 2"
                TextBox6.Text = "i = i + 1"
            ' The body increments before adding, so i adds 2 to 99 while total starts at 1. That
            ' is why the accepted test is "<99" or "<=98".
            Case 7
                TextBox1.Text = "1"
                TextBox2.Text = "1"
                TextBox3.Text = "< 100"
                TextBox4.Text = "i = i + 1"
                TextBox6.Text = "total = total + i"
            Case 8
                TextBox1.Text = "3"
                TextBox2.Text = "0"
                TextBox3.Text = "< 100"
                TextBox4.Text = "i = i + 1"
                TextBox6.Text = "total = total + i + 2"

            Case 9
                TextBox1.Text = "0"
                TextBox2.Text = "99"
                TextBox3.Text = "< 100"
                TextBox4.Text = "total = total + i"
                TextBox6.Text = "i = i - 1"
            Case 10
                TextBox1.Text = "0"
                TextBox2.Text = "98"
                TextBox3.Text = "> 0"
                TextBox4.Text = "total = total + i"
                TextBox6.Text = "i = i - 1"
            Case 11
                TextBox1.Text = "0"
                TextBox2.Text = "99"
                TextBox3.Text = "> 0"
                TextBox4.Text = "i = i - 1"
                TextBox6.Text = "total = total + i"
            Case 12
                TextBox1.Text = "0"
                TextBox2.Text = "198"
                TextBox3.Text = "> 0"
                TextBox4.Text = "total = total + i"
                TextBox6.Text = "i = i - 2"
            ' The terms 4i+5 for i = 0 to 48 sum to 4949, and a starting total of 1 makes 4950.
            ' Only the test "< 100" is wrong.
            Case 13
                TextBox1.Text = "1"
                TextBox2.Text = "0"
                TextBox3.Text = "< 100"
                TextBox4.Text = "total = total + 4 * i + 5"
                TextBox6.Text = "i = i + 1"

            Case 14
                TextBox1.Text = "0"
                TextBox2.Text = "0"
                TextBox3.Text = "< 49"
                TextBox4.Text = "total = total + 4 * i + 5"
                TextBox6.Text = "i = i + 1"
            Case 15
                TextBox1.Text = "1"
                TextBox2.Text = "0"
                TextBox3.Text = "< 49"
                TextBox4.Text = "total = 4 * i + 5"
                TextBox6.Text = "i = i + 1"
            ' With i stepping by 4 from 0 to 192, the 49 terms i+5 give 4704+245 = 4949, plus the
            ' starting 1.
            Case 16
                TextBox1.Text = "1"
                TextBox2.Text = "0"
                TextBox3.Text = "< 49"
                TextBox4.Text = "total = total + i + 5"
                TextBox6.Text = "i = i + 4"
            ' With i = 97, 95, …, 1, the sum of 2i+1 is 4802+49 = 4851, and the starting 99 brings
            ' it to 4950. With "< 49" the loop never runs, so the test is the mistake.
            Case 17
                TextBox1.Text = "99"
                TextBox2.Text = "97"
                TextBox3.Text = "< 49"
                TextBox4.Text = "total = total + 2 * i + 1"
                TextBox6.Text = "i = i - 2"
            Case 18
                TextBox1.Text = "99"
                TextBox2.Text = "97"
                TextBox3.Text = "> 0"
                TextBox4.Text = "total = total + i"
                TextBox6.Text = "i = i - 2"
            Case 19
                TextBox1.Text = "99"
                TextBox2.Text = "99"
                TextBox3.Text = "> 0"
                TextBox4.Text = "total = total + 2 * i + 1"
                TextBox6.Text = "i = i - 2"
            ' With i = 99, 97, …, 3 while above 1, the sum of 2i-1 is 4949. That is why
            ' Button2_Click wants a starting total of 1.
            Case 20
                TextBox1.Text = "0"
                TextBox2.Text = "99"
                TextBox3.Text = "> 1"
                TextBox4.Text = "total = total + 2 * i - 1"
                TextBox6.Text = "i = i - 2"
        End Select
    End Sub

    ''' <summary>
    ''' The timer is stopped on entry in both branches, so the clock cannot end the round while the
    ''' answer is checked or the quit message is open.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'this button has two functions. 
        '1) confirm entry
        '2) exit

        Dim ib1 As String
        ib1 = ""

        Timer1.Enabled = False

        'Quit button selected
        If Button2.Text = "Quit Now" Then

            ' The score list is rebuilt before the modal message box, so it is on screen while the
            ' user saves it. End then closes the application at once.
            If attempts > 0 Then

                'Displays final score
                Call display_fnl_score()

                'Print results
                MsgBox("Make sure you save your results using 'Prnt Scrn' on the keyboard. Then hit 'OK'.", , "Warning!")
                End
            Else
                End
            End If

            'Confirm button selected
        Else
            ' Confirming always uses up an attempt, whether or not the answer is accepted.
            attempts += 1
            TextBox1.ReadOnly = True
            TextBox2.ReadOnly = True
            TextBox3.ReadOnly = True
            TextBox4.ReadOnly = True
            TextBox6.ReadOnly = True
            TextBox8.Visible = True

            ' This is the same end-of-round path as a timeout or a second wrong pick.
            If attempts < attemptsMax Then
                Button1.Visible = True
                Button1.Text = "Next Program"
            Else
                Call display_fnl_score()
            End If

            Button2.Text = "Quit Now"


            Call screen_disappear()

            ' Each case reads only the box that holds the mistake for np, lowercased and with
            ' spaces removed, and matches it against every accepted spelling. Anything else is
            ' reported as incorrect.
            Select Case np

                Case 1
                    ib1 = trim_input(TextBox1.Text.ToLower)
                    If ib1 = "0" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        ' Hiding Button1 leaves only "Quit Now", so the quiz ends at the first
                        ' accepted answer.
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 2
                    ib1 = trim_input(TextBox3.Text.ToLower)
                    ' Either spelling lets i run from 1 to 99 inclusive.
                    If ib1 = "<100" Or ib1 = "<=99" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 3
                    ib1 = trim_input(TextBox4.Text.ToLower)
                    If ib1 = "total+=i" Or ib1 = "total=total+i" Or ib1 = "total=i+total" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 4
                    ib1 = trim_input(TextBox6.Text.ToLower)
                    ' The whole text is matched literally, so "i++" is accepted only in exactly
                    ' that form.
                    If ib1 = "i=i+1" Or ib1 = "i+=1" Or ib1 = "i++" Or ib1 = "i=1+i" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 5
                    ib1 = trim_input(TextBox1.Text.ToLower)
                    If ib1 = "3" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 6
                    ib1 = trim_input(TextBox3.Text.ToLower)
                    If ib1 = "<98" Or ib1 = "<=97" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 7
                    ib1 = trim_input(TextBox3.Text.ToLower)
                    If ib1 = "<99" Or ib1 = "<=98" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 8
                    ib1 = trim_input(TextBox3.Text.ToLower)
                    If ib1 = "<97" Or ib1 = "<=96" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 9
                    ib1 = trim_input(TextBox3.Text.ToLower)
                    ' Counting down from 99, ">=0" also runs i = 0, which adds nothing. All three
                    ' spellings therefore give the same total.
                    If ib1 = ">=0" Or ib1 = ">0" Or ib1 = ">=1" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 10
                    ib1 = trim_input(TextBox2.Text.ToLower)
                    If ib1 = "99" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 11
                    ib1 = trim_input(TextBox2.Text.ToLower)
                    If ib1 = "100" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 12
                    ib1 = trim_input(TextBox4.Text.ToLower)
                    ' Halving each even i from 198 down to 2 adds 99 + 98 + … + 1.
                    If ib1 = "total=total+i/2" Or ib1 = "total+=i/2" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 13
                    ib1 = trim_input(TextBox3.Text.ToLower)
                    If ib1 = "<=48" Or ib1 = "<49" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 14
                    ib1 = trim_input(TextBox1.Text.ToLower)
                    If ib1 = "1" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 15
                    ib1 = trim_input(TextBox4.Text.ToLower)
                    If ib1 = "total+=4*i+5" Or ib1 = "total=total+4*i+5" Or ib1 = "total+=5+4*i" Or ib1 = "total+=5+i*4" Or ib1 = "total=total+5+4*i" Or ib1 = "total=total+5+i*4" Or ib1 = "total=total+i*4+5" Or ib1 = "total+=i*4+5" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 16
                    ib1 = trim_input(TextBox3.Text.ToLower)
                    ' Because i steps by 4 from 0, every listed test last runs i = 192 and stops
                    ' at 196. The eight spellings therefore give the same total.
                    If ib1 = "<=192" Or ib1 = "<193" Or ib1 = "<194" Or ib1 = "<195" Or ib1 = "<=193" Or ib1 = "<=194" Or ib1 = "<=195" Or ib1 = "<196" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 17
                    ib1 = trim_input(TextBox3.Text.ToLower)
                    If ib1 = ">0" Or ib1 = ">=1" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 18
                    ib1 = trim_input(TextBox4.Text.ToLower)
                    ' Any order of the terms 2*i and 1 is accepted, in either the "total +=" or
                    ' the "total = total +" form.
                    If ib1 = "total+=2*i+1" Or ib1 = "total=total+2*i+1" Or ib1 = "total+=1+2*i" Or ib1 = "total=total+1+2*i" Or ib1 = "total+=1+i*2" Or ib1 = "total=total+1+i*2" Or ib1 = "total+=i*2+1" Or ib1 = "total=total+i*2+1" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 19
                    ib1 = trim_input(TextBox2.Text.ToLower)
                    ' Starting at 97 makes i run over the same odd values as program 17.
                    If ib1 = "97" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case 20

                    ib1 = trim_input(TextBox1.Text.ToLower)
                    If ib1 = "1" Then
                        numCorrect += 1
                        TextBox8.Text = "CORRECT. "
                        Button1.Visible = False
                    Else
                        TextBox8.Text = "INCORRECT. " & attempts & " out of " & attemptsMax & " attempts over. "
                    End If
                Case Else

            End Select

        End If

    End Sub

End Class
