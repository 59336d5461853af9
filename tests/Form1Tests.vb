''' <summary>
''' Drives the real Form1 under a display: its buttons, its text boxes' click events and its timer's
''' own ticks. Quit Now ends the process with End, so it is not driven here.
''' </summary>
Public Class Form1Tests
    Dim captions As New List(Of String) 'Captions of the message boxes closed so far

    ''' <summary>
    ''' Opens Form1 and enters the HW System with a student number. With a box and a text, it opens
    ''' new forms until the program drawn shows that text in that box. The draw builds a new Random
    ''' on every click, so each new form waits a few milliseconds.
    ''' </summary>
    Private Function Open(Optional ByVal box As String = Nothing, Optional ByVal text As String = Nothing) As Form1
        Dim stopAt As Date = Now.AddSeconds(20)
        Do
            Dim f As New Form1
            f.Show()
            f.txtStntNum.Text = " 123 457 "
            f.Button1.PerformClick()
            If box Is Nothing OrElse f.Controls(box).Text = text Then Return f
            f.Dispose()
            Threading.Thread.Sleep(3)
        Loop While Now < stopAt
        Throw New TimeoutException("No program with " & box & " = " & text & " was drawn.")
    End Function

    ''' <summary>
    ''' Raises the box's MouseClick as a left click would, closing any message box it opens.
    ''' </summary>
    Private Sub Click(ByVal box As TextBox)
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each frm As Form In Application.OpenForms
                                        If Not TypeOf frm Is Form1 Then
                                            captions.Add(frm.Text)
                                            frm.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        closer.Start()
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        closer.Dispose()
    End Sub

    ''' <summary>
    ''' Lets Timer1 tick once, by waiting until the clock or the result changes.
    ''' </summary>
    Private Sub WaitTick(ByVal f As Form1)
        Dim clock As String = f.Label17.Text
        Dim stopAt As Date = Now.AddSeconds(5)
        Do While f.Label17.Text = clock AndAlso Not f.TextBox8.Visible AndAlso Now < stopAt
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    <Fact>
    Public Sub Start_ShowsInstructionsAndStudentNumberBox()
        Using f As New Form1
            f.Show()
            Assert.StartsWith("This tool will randomly display a test program.", f.txtInstr.Text)
            Assert.True(f.txtStntNum.Visible)
            Assert.Equal("Enter HW System", f.Button1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EnterHwSystem_ShowsProgramAndStartsCountdown()
        ' "> 1" is shown only by program 20, the last that the draw can give.
        Using f As Form1 = Open("TextBox3", "> 1")
            Assert.False(f.txtInstr.Visible)
            Assert.False(f.txtStntNum.Visible)
            For Each box As TextBox In {f.TextBox1, f.TextBox2, f.TextBox3, f.TextBox4, f.TextBox6}
                Assert.True(box.Visible)
                Assert.NotEqual("", box.Text)
            Next
            Assert.Equal("Confirm", f.Button2.Text)
            Assert.Equal("5:00", f.Label17.Text)
            Assert.True(f.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub PickBox_MistakeBoxUnlocksUntilFocusLeaves()
        Using f As Form1 = Open("TextBox6", "i = i + 2")
            Click(f.TextBox6)
            Assert.Empty(captions)
            Assert.False(f.TextBox6.ReadOnly)
            f.ActiveControl = f.TextBox6
            f.ActiveControl = f.TextBox1
            Assert.True(f.TextBox6.ReadOnly)
        End Using
    End Sub

    <Fact>
    Public Sub PickBox_WrongBoxGivesHintThenSecondWrongBoxUsesAttempt()
        Using f As Form1 = Open("TextBox6", "i = i + 2")
            Click(f.TextBox1)
            Assert.Equal({"Hint"}, captions)
            Assert.True(f.TextBox1.Visible)
            Assert.False(f.TextBox8.Visible)

            Click(f.TextBox3)
            Assert.Equal({"Hint", "Hint"}, captions)
            Assert.Equal("1 out of 5 attempts over.", f.TextBox8.Text)
            Assert.False(f.Timer1.Enabled)
            Assert.False(f.TextBox6.Visible)
            Assert.Equal("Next Program", f.Button1.Text)
            Assert.True(f.Button1.Visible)
            Assert.Equal("Quit Now", f.Button2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Confirm_CorrectEndsQuizIncorrectUsesAttempt()
        Using f As Form1 = Open("TextBox6", "i = i + 2")
            Click(f.TextBox6)
            f.TextBox6.Text = " I = I + 1 "
            f.Button2.PerformClick()
            Assert.Equal("CORRECT. ", f.TextBox8.Text)
            Assert.False(f.Button1.Visible)
            Assert.Equal("Quit Now", f.Button2.Text)
            Assert.False(f.Timer1.Enabled)
        End Using
        Using f As Form1 = Open()
            f.Button2.PerformClick()
            Assert.Equal("INCORRECT. 1 out of 5 attempts over. ", f.TextBox8.Text)
            Assert.True(f.Button1.Visible)
            Assert.Equal("Next Program", f.Button1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Confirm_AcceptedFixSumsOneToNinetyNine()
        ' Programs 2 and 3, fixed as accepted, add i from the shown start up to 99.
        For Each fix As String() In {({"TextBox3", "<=100", "<100"}), ({"TextBox4", "total = i", "total+=i"})}
            Using f As Form1 = Open(fix(0), fix(1))
                f.Controls(fix(0)).Text = fix(2)
                f.Button2.PerformClick()
                Assert.Equal("CORRECT. ", f.TextBox8.Text)
                Dim total As Integer = CInt(f.TextBox1.Text)
                For i As Integer = CInt(f.TextBox2.Text) To 99
                    total += i
                Next
                Assert.Equal(4950, total)
            End Using
        Next
        ' Program 12 is the only one with "total = total + i", total 0 and "i = i - 2". Fixed as
        ' accepted, it adds i / 2 while i > 0.
        Dim p12 As Form1 = Open("TextBox4", "total = total + i")
        Do Until p12.TextBox1.Text = "0" AndAlso p12.TextBox6.Text = "i = i - 2"
            p12.Dispose()
            p12 = Open("TextBox4", "total = total + i")
        Loop
        Using p12
            p12.TextBox4.Text = "total += i / 2"
            p12.Button2.PerformClick()
            Assert.Equal("CORRECT. ", p12.TextBox8.Text)
            Dim total As Integer = CInt(p12.TextBox1.Text)
            For i As Integer = CInt(p12.TextBox2.Text) To 1 Step -2
                total += i \ 2
            Next
            Assert.Equal(4950, total)
        End Using
    End Sub

    <Fact>
    Public Sub Countdown_StepsOneSecondAtATick()
        Using f As Form1 = Open()
            WaitTick(f)
            Assert.Equal("4:59", f.Label17.Text)
            f.Label17.Text = "1:10"
            WaitTick(f)
            Assert.Equal("1:09", f.Label17.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Countdown_TimeUpAfterZeroUsesAttempt()
        Using f As Form1 = Open()
            f.Label17.Text = "0:00"
            WaitTick(f)
            Assert.Equal("SORRY. Time is up.", f.TextBox8.Text)
            Assert.False(f.Timer1.Enabled)
            Assert.False(f.TextBox1.Visible)
            Assert.Equal("Quit Now", f.Button2.Text)

            f.Button1.PerformClick()
            f.Button2.PerformClick()
            Assert.Equal("INCORRECT. 2 out of 5 attempts over. ", f.TextBox8.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NextProgram_ResetsClicksAndClock()
        Using f As Form1 = Open("TextBox6", "i = i + 2")
            Click(f.TextBox1)
            f.Button2.PerformClick()
            f.Label17.Text = "2:30"

            f.Button1.PerformClick()
            Assert.Equal("5:00", f.Label17.Text)
            Assert.True(f.Timer1.Enabled)
            Assert.False(f.TextBox8.Visible)
            Assert.Equal("Confirm", f.Button2.Text)

            ' TextBox6 holds the mistake only in the program with "i = i + 2".
            Click(If(f.TextBox6.Text = "i = i + 2", f.TextBox1, f.TextBox6))
            Assert.Equal("Hint", captions.Last)
            Assert.True(f.TextBox1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub FifthAttempt_ShowsFinalScoreWithSecurityCode()
        Using f As Form1 = Open()
            For i As Integer = 1 To 4
                f.Button2.PerformClick()
                f.Button1.PerformClick()
            Next
            f.Button2.PerformClick()
            Assert.False(f.Button1.Visible)
            Assert.True(f.ListBox1.Visible)
            Assert.Equal({"Total Attempts:       5", "Number Correct:       0", "", "FINAL SCORE:      0/100", "SECURITY CODE:        4"}, f.ListBox1.Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Public Sub Shutdown_SavesSettings()
        Dim saved As Boolean = False
        Dim mainForm As Form = Nothing
        AddHandler Global.program9.My.MySettings.Default.SettingsSaving, Sub() saved = True
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    closer.Stop()
                                    mainForm = Application.OpenForms(0)
                                    mainForm.Close()
                                End Sub
        closer.Start()
        Global.program9.My.MyProject.Application.Run(New String() {})
        Assert.IsType(Of Form1)(mainForm)
        Assert.True(saved)
    End Sub
End Class
