' The schedule tab (jobs 4, 5) and its time checks.
Public Class ScheduleTests

    <Fact>
    Sub ArmLocksTheTimesAndDisarmSwitchesItsRelayOff()
        Dim board = NewBoard()
        Using form = Start()
            form.TabControl1.SelectedIndex = 1
            form.TextBox7.Text = "07:05"
            form.TextBox6.Text = "23:59"
            ' CheckBox4 arms the relay on bit 1, whose indicators are OvalShape5 and OvalShape14;
            ' valid times must leave it checked and lock both time boxes.
            form.CheckBox4.Checked = True
            Assert.True(form.CheckBox4.Checked)
            Assert.True(form.TextBox7.ReadOnly And form.TextBox6.ReadOnly)
            ' The board is set to all ones behind the form's back, and "11111101" after disarming
            ' shows that only bit 1 is cleared while the other bits are left as they were.
            File.WriteAllText(board, "11111111")
            form.CheckBox4.Checked = False
            Assert.Equal("11111101", File.ReadAllText(board))
            Assert.False(form.TextBox7.ReadOnly Or form.TextBox6.ReadOnly)
            Assert.Equal({Color.Red, Color.Red}, {form.OvalShape5.FillColor, form.OvalShape14.FillColor})
        End Using
    End Sub

    <Fact>
    Sub RelaySwitchesOnAtItsOnTimeAndOffAtItsOffTime()
        Dim board = NewBoard()
        Using form = Start()
            form.TabControl1.SelectedIndex = 1
            form.TextBox14.Text = Clock(0)
            form.TextBox13.Text = Clock(1)
            form.CheckBox2.Checked = True
            ' On time now and off time a minute on, so this tick must set bit 4, the relay of
            ' CheckBox2, and turn OvalShape12 and OvalShape4 green.
            Tick(form.Timer1)
            Assert.Equal("00010000", File.ReadAllText(board))
            Assert.Equal({Color.LawnGreen, Color.LawnGreen}, {form.OvalShape12.FillColor, form.OvalShape4.FillColor})
            ' A second tick inside the same window must leave the bit on rather than toggle it.
            Tick(form.Timer1)
            Assert.Equal("00010000", File.ReadAllText(board))
            ' A minute on: the off time has come.
            form.TextBox14.Text = Clock(-1)
            form.TextBox13.Text = Clock(0)
            Tick(form.Timer1)
            Assert.Equal("00000000", File.ReadAllText(board))
            Assert.Equal({Color.Red, Color.Red}, {form.OvalShape12.FillColor, form.OvalShape4.FillColor})
        End Using
    End Sub

    <Fact>
    Sub BadTimesUnarmTheRelay()
        NewBoard()
        Using form = Start()
            form.TabControl1.SelectedIndex = 1
            ' Each case holds one bad time: a single-digit hour, a wrong separator, letters, hour
            ' 24, minute 60, a negative hour, a comma, or an empty off time.
            For Each bad In {
                Tuple.Create(form.CheckBox1, form.TextBox5, form.TextBox8, "7:05", "08:00"),
                Tuple.Create(form.CheckBox3, form.TextBox16, form.TextBox15, "07:05", "08-00"),
                Tuple.Create(form.CheckBox5, form.TextBox18, form.TextBox17, "ab:05", "08:00"),
                Tuple.Create(form.CheckBox6, form.TextBox10, form.TextBox9, "24:00", "08:00"),
                Tuple.Create(form.CheckBox7, form.TextBox20, form.TextBox19, "07:05", "08:60"),
                Tuple.Create(form.CheckBox2, form.TextBox14, form.TextBox13, "-1:30", "08:00"),
                Tuple.Create(form.CheckBox4, form.TextBox7, form.TextBox6, "07:05", "1,:30"),
                Tuple.Create(form.CheckBox1, form.TextBox5, form.TextBox8, "12:00", ""),
                Tuple.Create(form.CheckBox4, form.TextBox7, form.TextBox6, "12:00", ""),
                Tuple.Create(form.CheckBox6, form.TextBox10, form.TextBox9, "12:00", ""),
                Tuple.Create(form.CheckBox8, form.TextBox12, form.TextBox11, "12:00", "")}
                bad.Item2.Text = bad.Item4
                bad.Item3.Text = bad.Item5
                bad.Item1.Checked = True
                ' Arming must be refused, so the box unchecks itself; the two times are passed as
                ' the failure message to name the case.
                Assert.False(bad.Item1.Checked, bad.Item4 & " " & bad.Item5)
                Assert.False(bad.Item2.ReadOnly Or bad.Item3.ReadOnly)
            Next
        End Using
    End Sub

    <Fact>
    Sub EqualTimesAndUnarmedRelaysAreLeftAlone()
        Dim board = NewBoard()
        Using form = Start()
            form.TabControl1.SelectedIndex = 1
            ' Equal on and off times with CheckBox8 armed, and a valid window for CheckBox7 left
            ' unarmed: a tick must switch nothing on and must not disarm CheckBox8.
            form.TextBox12.Text = Clock(0)
            form.TextBox11.Text = Clock(0)
            form.CheckBox8.Checked = True
            form.TextBox20.Text = Clock(0)
            form.TextBox19.Text = Clock(1)
            Tick(form.Timer1)
            Assert.Equal("00000000", File.ReadAllText(board))
            Assert.True(form.CheckBox8.Checked)
        End Using
    End Sub

End Class
