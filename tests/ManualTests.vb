' The manual tab (jobs 2, 3, 8) and a write that fails.
Public Class ManualTests

    ' Each relay: its button, its bit, its manual and its schedule indicator.
    Private Shared Function Relays(form As Form1) As List(Of Tuple(Of Button, String, OvalShape, OvalShape))
        Return New List(Of Tuple(Of Button, String, OvalShape, OvalShape)) From {
            Tuple.Create(form.Button1, "00000001", form.OvalShape1, form.OvalShape11),
            Tuple.Create(form.Button5, "00000010", form.OvalShape5, form.OvalShape14),
            Tuple.Create(form.Button7, "00000100", form.OvalShape7, form.OvalShape16),
            Tuple.Create(form.Button9, "00001000", form.OvalShape9, form.OvalShape18),
            Tuple.Create(form.Button4, "00010000", form.OvalShape4, form.OvalShape12),
            Tuple.Create(form.Button6, "00100000", form.OvalShape6, form.OvalShape13),
            Tuple.Create(form.Button8, "01000000", form.OvalShape8, form.OvalShape15),
            Tuple.Create(form.Button10, "10000000", form.OvalShape10, form.OvalShape17)}
    End Function

    Private Shared Function Indicators(form As Form1) As Color()
        ' Flattens to sixteen colours, manual then schedule indicator for each relay in the order
        ' above, so two snapshots compare position by position.
        Return Relays(form).SelectMany(Function(r) {r.Item3.FillColor, r.Item4.FillColor}).ToArray()
    End Function

    <Fact>
    Sub EachButtonTogglesItsOwnRelay()
        Dim board = NewBoard()
        Using form = Start()
            For Each relay In Relays(form)
                ' Each relay is switched on and then off again before the next one, so the file
                ' holds only that relay's bit, e.g. "00000100" for Button7, and must return to all
                ' zeros.
                relay.Item1.PerformClick()
                Assert.Equal(relay.Item2, File.ReadAllText(board))
                Assert.Equal({Color.LawnGreen, Color.LawnGreen}, {relay.Item3.FillColor, relay.Item4.FillColor})
                relay.Item1.PerformClick()
                Assert.Equal("00000000", File.ReadAllText(board))
                Assert.Equal({Color.Red, Color.Red}, {relay.Item3.FillColor, relay.Item4.FillColor})
            Next
        End Using
    End Sub

    <Fact>
    Sub AllOnAndAllOff()
        Dim board = NewBoard()
        Using form = Start()
            ' Button2 must set all eight bits and turn all sixteen indicators green; Button3 must
            ' then clear them all and turn every indicator red.
            form.Button2.PerformClick()
            Assert.Equal("11111111", File.ReadAllText(board))
            Assert.All(Indicators(form), Sub(c) Assert.Equal(Color.LawnGreen, c))
            form.Button3.PerformClick()
            Assert.Equal("00000000", File.ReadAllText(board))
            Assert.All(Indicators(form), Sub(c) Assert.Equal(Color.Red, c))
        End Using
    End Sub

    <Fact>
    Sub FailedWriteLeavesTheIndicatorsAsTheyWere()
        Dim board = NewBoard()
        Using form = Start()
            form.Button1.PerformClick()
            Dim before = Indicators(form)
            File.Delete(board)
            form.Button1.PerformClick()
            form.Button2.PerformClick()
            form.Button3.PerformClick()
            Assert.Equal(before, Indicators(form))
        End Using
    End Sub

    <Fact>
    Sub TabChangeWithARelayOnResetsEverything()
        Dim board = NewBoard()
        Using form = Start()
            ' Selecting the schedule tab must start Timer1, which the test then ticks by hand.
            form.TabControl1.SelectedIndex = 1
            Assert.True(form.Timer1.Enabled)
            form.TextBox5.Text = Clock(0)
            form.TextBox8.Text = Clock(1)
            ' Relay 1 is armed with an on time of now and an off time one minute on, so the first
            ' tick falls inside its window and sets bit 0.
            form.CheckBox1.Checked = True
            Tick(form.Timer1)
            Assert.Equal("00000001", File.ReadAllText(board))
            ' Leaving for the program tab while a relay is on must show exactly one message and
            ' then clear the board, disarm and unlock the times, stop Timer1 and reset Label43.
            Assert.Equal({"Przekaźniki PK1 - PK8 zostały wyzerowane"}, Answering(Sub() form.TabControl1.SelectedIndex = 2))
            Assert.Equal("00000000", File.ReadAllText(board))
            Assert.All(Indicators(form), Sub(c) Assert.Equal(Color.Red, c))
            Assert.False(form.CheckBox1.Checked)
            Assert.False(form.TextBox5.ReadOnly)
            Assert.False(form.Timer1.Enabled)
            Assert.Equal("---", form.Label43.Text)
        End Using
    End Sub

End Class
