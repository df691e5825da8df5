' The program tab (jobs 6, 7) and the program file's checks.
Public Class ProgramTests

    Private Shared Function ProgramFile(ParamArray lines() As String) As String
        Dim program As String = Path.GetTempFileName()
        File.WriteAllLines(program, lines)
        Return program
    End Function

    Private Shared Function Load(form As Form1, program As String) As List(Of String)
        ' Button14 opens the file dialog; Answering types the path and presses Open, or presses
        ' Cancel when program is Nothing, and returns the text of each message box shown.
        Return Answering(Sub() form.Button14.PerformClick(), program)
    End Function

    Private Shared Function StepShown(form As Form1) As String
        ' The eight step labels joined give the shown step as one 8-digit string, directly
        ' comparable with the board file.
        Return String.Concat(form.Label44.Text, form.Label45.Text, form.Label46.Text, form.Label47.Text, form.Label48.Text, form.Label49.Text, form.Label50.Text, form.Label51.Text)
    End Function

    <Fact>
    Sub LoadsAProgramFile()
        NewBoard()
        Using form = Start()
            form.TabControl1.SelectedIndex = 2
            Assert.Empty(Load(form, ProgramFile("1000", "LOOP", "00010001", "10000000")))
            Assert.Equal(1000, form.Timer2.Interval)
            Assert.Equal("1 sek", form.Label29.Text)
            Assert.Equal("LOOP", form.Label30.Text)
            Assert.Equal("2", form.Label41.Text)
            Assert.Equal("Plik został odczytany poprawnie", form.Label36.Text)
            Assert.True(form.Button15.Enabled)
        End Using
    End Sub

    <Fact>
    Sub SingleRunsTheStepsOnce()
        Dim board = NewBoard()
        Using form = Start()
            form.TabControl1.SelectedIndex = 2
            Load(form, ProgramFile("250", "SINGLE", "00010001", "10000000"))
            form.Button15.PerformClick()
            Assert.True(form.Timer2.Enabled)
            ' The first tick writes step 1 and shows counter 1; the second writes step 2 and, the
            ' program being SINGLE, stops Timer2 and restores the buttons.
            Tick(form.Timer2)
            Assert.Equal("00010001", File.ReadAllText(board))
            Assert.Equal("00010001", StepShown(form))
            Assert.Equal("1", form.Label43.Text)
            Tick(form.Timer2)
            Assert.Equal("10000000", File.ReadAllText(board))
            Assert.Equal("2", form.Label43.Text)
            Assert.False(form.Timer2.Enabled)
            Assert.True(form.Button15.Enabled And form.Button14.Enabled)
            Assert.False(form.Button13.Enabled Or form.Button16.Enabled)
        End Using
    End Sub

    <Fact>
    Sub LoopRepeatsPausesResumesAndStops()
        Dim board = NewBoard()
        Using form = Start()
            form.TabControl1.SelectedIndex = 2
            Load(form, ProgramFile("250", "LOOP", "00000011", "11000000"))
            form.Button15.PerformClick()
            ' With two steps in LOOP, three ticks write steps 1, 2 and 1 again, so the board holds
            ' the first step and the counter reads 1.
            Tick(form.Timer2)
            Tick(form.Timer2)
            Tick(form.Timer2)
            Assert.Equal("00000011", File.ReadAllText(board))
            Assert.Equal("1", form.Label43.Text)
            ' Button13 pauses by stopping Timer2 and changing its own text; a second click must
            ' start Timer2 again.
            form.Button13.PerformClick()
            Assert.False(form.Timer2.Enabled)
            Assert.Equal("WZNÓW", form.Button13.Text)
            form.Button13.PerformClick()
            Assert.True(form.Timer2.Enabled)
            Tick(form.Timer2)
            Assert.Equal("11000000", File.ReadAllText(board))
            ' Button16 must stop Timer2, clear both the board and the step labels, reset the
            ' counter and give Button13 back its pause text.
            form.Button16.PerformClick()
            Assert.False(form.Timer2.Enabled)
            Assert.Equal("00000000", File.ReadAllText(board))
            Assert.Equal("00000000", StepShown(form))
            Assert.Equal("---", form.Label43.Text)
            Assert.Equal("PAUZA", form.Button13.Text)
            form.Button15.PerformClick()
            ' A running program is interrupted by switching to the manual tab, which must reset
            ' the relays with a message, stop Timer2 and leave Button15 usable.
            Assert.Equal({"Przekaźniki PK1 - PK8 zostały wyzerowane"}, Answering(Sub() form.TabControl1.SelectedIndex = 0))
            Assert.False(form.Timer2.Enabled)
            Assert.True(form.Button15.Enabled)
        End Using
    End Sub

    <Fact>
    Sub FileChecksClampTheTimeAndRejectBadLines()
        NewBoard()
        Using form = Start()
            form.TabControl1.SelectedIndex = 2
            ' Out-of-range times are clamped rather than rejected: 100 becomes 250 and 90000
            ' becomes 60000, and the file still loads.
            Load(form, ProgramFile("100", "SINGLE", "00000001"))
            Assert.Equal(250, form.Timer2.Interval)
            Load(form, ProgramFile("90000", "SINGLE", "00000001"))
            Assert.Equal(60000, form.Timer2.Interval)
            Assert.True(form.Button15.Enabled)

            ' Under pl-PL "1,5" is a valid decimal, yet it is rejected like "abc", so the time
            ' must be a whole number; a rejected time resets Label29 and disables Button15.
            Assert.Equal({"Zła wartość stałej CZAS."}, Load(form, ProgramFile("abc", "SINGLE", "00000001")))
            Assert.Equal({"Zła wartość stałej CZAS."}, Load(form, ProgramFile("1,5", "SINGLE", "00000001")))
            Assert.Equal("---", form.Label29.Text)
            Assert.False(form.Button15.Enabled)

            ' A file with no steps is loaded first without checking the outcome; the lowercase
            ' "loop" is then rejected, so the mode match is case-sensitive, yet its time of 1000
            ' is already applied.
            Load(form, ProgramFile("500", "SINGLE"))
            Assert.Equal({"Zła wartość stałej SEKWENCJA"}, Load(form, ProgramFile("1000", "loop", "00000001")))
            Assert.Equal(1000, form.Timer2.Interval)
            Assert.False(form.Button15.Enabled)

            Assert.Equal({"Błąd w programie. Linia nr:4"}, Load(form, ProgramFile("1000", "LOOP", "00000001", "0000x001")))
            Assert.Equal({"Błąd w programie. Linia nr:3"}, Load(form, ProgramFile("1000", "LOOP", "0000001")))
            Assert.Equal("Błąd - plik nie został odczytany poprawnie", form.Label36.Text)
            Assert.False(form.Button15.Enabled)

            Load(form, ProgramFile("1000", "LOOP", "00000001"))
            ' Cancelling the dialog shows no message but still marks the load as failed and
            ' disables Button15, even though the previous file loaded well.
            Assert.Empty(Load(form, Nothing))
            Assert.Equal("Błąd - plik nie został odczytany poprawnie", form.Label36.Text)
            Assert.False(form.Button15.Enabled)
        End Using
    End Sub

End Class
