' Drives eight relay outputs on the device reached through FT_Handle. Four checkbox handlers check
' a pair of HH:MM time fields and lock them. When one of those boxes is unchecked, its handler
' clears one of the high port bits and paints that output's two indicator ovals red. A program
' held in LineValue is played one step per Timer2 tick: the command word is at index 1 and the
' binary step strings start at index 2. Button15 starts the program, Button13 pauses or resumes it
' and Button16 stops it and zeroes the outputs, with Single_START and single_loop_index carrying
' the run state between them. A tab change zeroes everything when something is on or running, and
' Timer3 closes the form once the device stops answering status queries.
Imports KPv103.My.Resources 'import biblioteki

Partial Public Class Form1 'Dodawanie kodu do Formularza 1
    Inherits System.Windows.Forms.Form

    'Obsluga checkboxów do sytwarzania opóźnienia
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' The rest of the handler works from this snapshot; if it cannot be read, the handler
        ' returns, so neither the time fields nor the port bit change.
        FT_Status = FT_GetBitMode(FT_Handle, ByteRead) 'aktualny stan portów
        If FT_Status <> FT_OK Then
            Exit Sub
        End If

        If CheckBox2.Checked = True Then
            ' Length is tested first and joined with AndAlso, so Substring only runs on
            ' five-character text; "07:30" has ':' at index 2, while "7:30" fails here and
            ' unchecks the box.
            If (TextBox14.Text.Length = 5 And TextBox13.Text.Length = 5) AndAlso (TextBox14.Text.Substring(2, 1) = ":" And TextBox13.Text.Substring(2, 1) = ":") Then
                If TextBox14.Text.Substring(0, 2) Like "##" And TextBox14.Text.Substring(3, 2) Like "##" And TextBox13.Text.Substring(0, 2) Like "##" And TextBox13.Text.Substring(3, 2) Like "##" Then
                    ' Hours must be 00-23 and minutes 00-59: "23:59" passes, "24:00" fails on the
                    ' hour. Convert cannot meet non-digits here because the Like "##" test above
                    ' admitted only digit pairs.
                    If (Convert.ToInt32(TextBox14.Text.Substring(0, 2), 10) < 24) And (Convert.ToInt32(TextBox14.Text.Substring(3, 2), 10) < 60) And (Convert.ToInt32(TextBox13.Text.Substring(0, 2), 10) < 24) And (Convert.ToInt32(TextBox13.Text.Substring(3, 2), 10) < 60) Then
                        TextBox14.ReadOnly = True
                        TextBox13.ReadOnly = True
                    Else
                        ' Setting Checked to False raises this handler again, which takes the Else
                        ' branch: the fields become editable, bit &H10 is cleared on the port and
                        ' both ovals turn red.
                        CheckBox2.Checked = False 'prepinanie sie checkboxem
                    End If
                Else
                    CheckBox2.Checked = False 'prepinanie sie checkboxem
                End If
            Else
                CheckBox2.Checked = False 'prepinanie sie checkboxem
            End If
        Else
            TextBox14.ReadOnly = False
            TextBox13.ReadOnly = False
            ' Only bit &H10 is cleared and the other seven bits keep their read state; with
            ' ByteRead = &HFF the byte written is &HEF.
            ByteWrite = ByteRead And (Not &H10) ' modyfikacja sie bitu = 0
            FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
            If FT_Status <> FT_OK Then
                Exit Sub
            End If

            ' Each output has two indicator ovals, and they are repainted only after the write
            ' succeeded.
            OvalShape4.FillColor = System.Drawing.Color.Red
            OvalShape12.FillColor = System.Drawing.Color.Red
        End If

    End Sub

    'Obsluga checkboxów do sytwarzania opóźnienia
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' Same scheme as CheckBox2, using TextBox16/TextBox15, port bit &H20 and ovals 6 and 13.
        FT_Status = FT_GetBitMode(FT_Handle, ByteRead) 'aktualny stan portów
        If FT_Status <> FT_OK Then
            Exit Sub
        End If

        If CheckBox3.Checked = True Then
            If (TextBox16.Text.Length = 5 And TextBox15.Text.Length = 5) AndAlso (TextBox16.Text.Substring(2, 1) = ":" And TextBox15.Text.Substring(2, 1) = ":") Then
                If TextBox16.Text.Substring(0, 2) Like "##" And TextBox16.Text.Substring(3, 2) Like "##" And TextBox15.Text.Substring(0, 2) Like "##" And TextBox15.Text.Substring(3, 2) Like "##" Then
                    If (Convert.ToInt32(TextBox16.Text.Substring(0, 2), 10) < 24) And (Convert.ToInt32(TextBox16.Text.Substring(3, 2), 10) < 60) And (Convert.ToInt32(TextBox15.Text.Substring(0, 2), 10) < 24) And (Convert.ToInt32(TextBox15.Text.Substring(3, 2), 10) < 60) Then
                        TextBox15.ReadOnly = True
                        TextBox16.ReadOnly = True
                    Else
                        CheckBox3.Checked = False 'prepinanie sie checkboxem
                    End If
                Else
                    CheckBox3.Checked = False 'prepinanie sie checkboxem
                End If
            Else
                CheckBox3.Checked = False 'prepinanie sie checkboxem
            End If
        Else
            TextBox16.ReadOnly = False
            TextBox15.ReadOnly = False
            ' With ByteRead = &H30 this writes &H10, so the &H10 bit owned by CheckBox2 is left
            ' on.
            ByteWrite = ByteRead And (Not &H20) ' modyfikacja sie bitu = 0
            FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
            If FT_Status <> FT_OK Then
                Exit Sub
            End If

            OvalShape6.FillColor = System.Drawing.Color.Red
            OvalShape13.FillColor = System.Drawing.Color.Red
        End If

    End Sub

    'Obsluga checkboxów do sytwarzania opóźnienia
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        ' Same scheme as CheckBox2, using TextBox18/TextBox17, port bit &H40 and ovals 8 and 15.
        FT_Status = FT_GetBitMode(FT_Handle, ByteRead) 'aktualny stan portów
        If FT_Status <> FT_OK Then
            Exit Sub
        End If

        If CheckBox5.Checked = True Then
            If (TextBox18.Text.Length = 5 And TextBox17.Text.Length = 5) AndAlso (TextBox18.Text.Substring(2, 1) = ":" And TextBox17.Text.Substring(2, 1) = ":") Then
                If TextBox18.Text.Substring(0, 2) Like "##" And TextBox18.Text.Substring(3, 2) Like "##" And TextBox17.Text.Substring(0, 2) Like "##" And TextBox17.Text.Substring(3, 2) Like "##" Then
                    If (Convert.ToInt32(TextBox18.Text.Substring(0, 2), 10) < 24) And (Convert.ToInt32(TextBox18.Text.Substring(3, 2), 10) < 60) And (Convert.ToInt32(TextBox17.Text.Substring(0, 2), 10) < 24) And (Convert.ToInt32(TextBox17.Text.Substring(3, 2), 10) < 60) Then
                        TextBox18.ReadOnly = True
                        TextBox17.ReadOnly = True
                    Else
                        CheckBox5.Checked = False 'prepinanie sie checkboxem
                    End If
                Else
                    CheckBox5.Checked = False 'prepinanie sie checkboxem
                End If
            Else
                CheckBox5.Checked = False 'prepinanie sie checkboxem
            End If
        Else
            TextBox18.ReadOnly = False
            TextBox17.ReadOnly = False
            ByteWrite = ByteRead And (Not &H40) ' modyfikacja sie bitu = 0
            FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
            If FT_Status <> FT_OK Then
                Exit Sub
            End If

            OvalShape8.FillColor = System.Drawing.Color.Red
            OvalShape15.FillColor = System.Drawing.Color.Red
        End If
    End Sub

    'Obsluga checkboxów do sytwarzania opóźnienia
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        ' Same scheme as CheckBox2, using TextBox20/TextBox19, the top port bit &H80 and ovals 10
        ' and 17.
        FT_Status = FT_GetBitMode(FT_Handle, ByteRead) 'aktualny stan portów
        If FT_Status <> FT_OK Then
            Exit Sub
        End If

        If CheckBox7.Checked = True Then
            If (TextBox20.Text.Length = 5 And TextBox19.Text.Length = 5) AndAlso (TextBox20.Text.Substring(2, 1) = ":" And TextBox19.Text.Substring(2, 1) = ":") Then
                If TextBox20.Text.Substring(0, 2) Like "##" And TextBox20.Text.Substring(3, 2) Like "##" And TextBox19.Text.Substring(0, 2) Like "##" And TextBox19.Text.Substring(3, 2) Like "##" Then
                    If (Convert.ToInt32(TextBox20.Text.Substring(0, 2), 10) < 24) And (Convert.ToInt32(TextBox20.Text.Substring(3, 2), 10) < 60) And (Convert.ToInt32(TextBox19.Text.Substring(0, 2), 10) < 24) And (Convert.ToInt32(TextBox19.Text.Substring(3, 2), 10) < 60) Then
                        TextBox20.ReadOnly = True
                        TextBox19.ReadOnly = True
                    Else
                        CheckBox7.Checked = False 'prepinanie sie checkboxem
                    End If
                Else
                    CheckBox7.Checked = False 'prepinanie sie checkboxem
                End If
            Else
                CheckBox7.Checked = False 'prepinanie sie checkboxem
            End If
        Else
            TextBox20.ReadOnly = False
            TextBox19.ReadOnly = False
            ' &H80 is the most significant bit: ByteRead = &HFF gives &H7F.
            ByteWrite = ByteRead And (Not &H80) ' modyfikacja sie bitu = 0
            FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
            If FT_Status <> FT_OK Then
                Exit Sub
            End If

            OvalShape10.FillColor = System.Drawing.Color.Red
            OvalShape17.FillColor = System.Drawing.Color.Red
        End If

    End Sub

    'Obsluga TabControl1
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' ByteRead is used below whatever FT_Status returns; a nonzero value means at least one of
        ' the eight outputs is on.
        FT_Status = FT_GetBitMode(FT_Handle, ByteRead) 'aktualny stan portów
        ' The reset runs when some relay is on or a program is running or paused. Otherwise the
        ' sequence state, labels and checkboxes are left as they are.
        If ByteRead <> 0 Or Single_START = True Then 'jesli któryś jest zapalony to gasimy caly 
            Single_START = False
            Timer2.Enabled = False

            Label44.Text = "0"
            Label45.Text = "0"
            Label46.Text = "0"
            Label47.Text = "0"
            Label48.Text = "0"
            Label49.Text = "0"
            Label50.Text = "0"
            Label51.Text = "0"

            Button13.Text = "PAUZA"
            Button13.Enabled = False
            Button14.Enabled = True

            Button15.Enabled = True
            Button16.Enabled = False

            Label43.Text = "---"

            ' Writing 0 switches all eight outputs off in one byte.
            ByteWrite = &H0 'w rejestrze portu rzedu wpisujemy wylaczenie wszystiego for fun
            FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)

            ' On failure the method returns here, so the ovals, the checkboxes and the Timer1
            ' setting below are not updated.
            If FT_Status <> FT_OK Then
                ErrorMessage("Błąd zapisu")
                Exit Sub
            End If

            OvalShape1.FillColor = System.Drawing.Color.Red
            OvalShape5.FillColor = System.Drawing.Color.Red
            OvalShape7.FillColor = System.Drawing.Color.Red
            OvalShape9.FillColor = System.Drawing.Color.Red
            OvalShape4.FillColor = System.Drawing.Color.Red
            OvalShape6.FillColor = System.Drawing.Color.Red
            OvalShape8.FillColor = System.Drawing.Color.Red
            OvalShape10.FillColor = System.Drawing.Color.Red

            OvalShape11.FillColor = System.Drawing.Color.Red
            OvalShape14.FillColor = System.Drawing.Color.Red
            OvalShape16.FillColor = System.Drawing.Color.Red
            OvalShape18.FillColor = System.Drawing.Color.Red
            OvalShape12.FillColor = System.Drawing.Color.Red
            OvalShape13.FillColor = System.Drawing.Color.Red
            OvalShape15.FillColor = System.Drawing.Color.Red
            OvalShape17.FillColor = System.Drawing.Color.Red

            ' Only boxes that were checked raise CheckedChanged; for boxes 2, 3, 5 and 7 that
            ' handler clears its bit again on the already-zero port and unlocks its time fields.
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            CheckBox7.Checked = False
            CheckBox8.Checked = False

            MessageBox.Show("Przekaźniki PK1 - PK8 zostały wyzerowane", "Zmiana trybu pracy", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        ' Timer1 runs only while the second tab (index 1) is selected and the device was found;
        ' any other combination stops it.
        If TabControl1.SelectedIndex = 1 And Device_Found = True Then
            Timer1.Enabled = True   'znaczi tylko tyle ze jak jest wybrana zakladka 2, a w niej nie przechodzimy na inny tryp pracy, a Timer1 jest włączony to potrzeba zhardkodować wyłączenie Timer1 -tak zostaje z powodu te, żeby namniej razy zapytywało sie czy są jakies dane do odebrania
        Else
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each tick plays one step: LineValue(1) picks SINGLE or LOOP, and step single_loop_index
    ''' reads LineValue(single_loop_index + 2), because data lines start at index 2.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        'Obslga realizacji trybu konfigurowalnego
        If LineValue(1) = "SINGLE" And Single_START = True Then 'rozpoznanieprawidlowej komendy
            ' The data line is an eight-character binary string read in base 2, leftmost character
            ' as most significant bit: "00010010" gives 18 (&H12). A line shorter than eight
            ' characters throws at Substring(7, 1) below.
            ByteWrite = Convert.ToInt32(LineValue(single_loop_index + 2), 2)

            'zapisanie danych do rejestru
            FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)

            ' A failed write returns before the index advances, so the same step is retried on the
            ' next tick while Timer2 stays enabled.
            If FT_Status <> FT_OK Then
                Exit Sub
            End If

            ' The label shows the step counted from 1: index 0 shows 1.
            Label43.Text = (single_loop_index + 1).ToString()
            Byte_Write_temp = LineValue(single_loop_index + 2)
            ' Each of the eight characters goes to its own label.
            Label44.Text = Byte_Write_temp.Substring(0, 1)
            Label45.Text = Byte_Write_temp.Substring(1, 1)
            Label46.Text = Byte_Write_temp.Substring(2, 1)
            Label47.Text = Byte_Write_temp.Substring(3, 1)
            Label48.Text = Byte_Write_temp.Substring(4, 1)
            Label49.Text = Byte_Write_temp.Substring(5, 1)
            Label50.Text = Byte_Write_temp.Substring(6, 1)
            Label51.Text = Byte_Write_temp.Substring(7, 1)
            If single_loop_index + 2 < NumLines - 1 Then
                single_loop_index = single_loop_index + 1
            Else
                ' A SINGLE run ends with its last pattern still on the outputs; only the run state
                ' and the buttons return to idle.
                Timer2.Enabled = False
                single_loop_index = 0
                Single_START = False

                Button13.Enabled = False
                Button14.Enabled = True
                Button15.Enabled = True
                Button16.Enabled = False
            End If
        End If

        ' Same step logic as SINGLE; both blocks never run in one tick, because LineValue(1) can
        ' equal only one of the two words.
        If LineValue(1) = "LOOP" And Single_START = True Then 'rozpoznanieprawidlowej komendy
            ByteWrite = Convert.ToInt32(LineValue(single_loop_index + 2), 2)

            'zapisanie danych do rejestru
            FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)

            If FT_Status <> FT_OK Then
                Exit Sub
            End If

            Label43.Text = (single_loop_index + 1).ToString()
            Byte_Write_temp = LineValue(single_loop_index + 2)
            Label44.Text = Byte_Write_temp.Substring(0, 1)
            Label45.Text = Byte_Write_temp.Substring(1, 1)
            Label46.Text = Byte_Write_temp.Substring(2, 1)
            Label47.Text = Byte_Write_temp.Substring(3, 1)
            Label48.Text = Byte_Write_temp.Substring(4, 1)
            Label49.Text = Byte_Write_temp.Substring(5, 1)
            Label50.Text = Byte_Write_temp.Substring(6, 1)
            Label51.Text = Byte_Write_temp.Substring(7, 1)
            If single_loop_index + 2 < NumLines - 1 Then
                single_loop_index = single_loop_index + 1
            Else
                ' Wrapping to 0 makes the next tick write LineValue(2) again, so a LOOP program
                ' repeats until it is paused, stopped or reset by a tab change.
                single_loop_index = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops the program and zeroes the outputs. Unlike the tab handler, it goes on resetting the
    ''' labels and buttons even when the write fails.
    ''' </summary>
    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        ' single_loop_index is not reset here; Button15 zeroes it on the next start.
        Single_START = False
        Timer2.Enabled = False

        ByteWrite = &H0 'w rejestrze portu rzedu wpisujemy wylaczenie wszystiego for fun
        FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)

        If FT_Status <> FT_OK Then
            ErrorMessage("Błąd zapisu")
        End If

        Label44.Text = "0"
        Label45.Text = "0"
        Label46.Text = "0"
        Label47.Text = "0"
        Label48.Text = "0"
        Label49.Text = "0"
        Label50.Text = "0"
        Label51.Text = "0"

        Button13.Text = "PAUZA"
        Button13.Enabled = False
        Button14.Enabled = True

        Button15.Enabled = True
        Button16.Enabled = False

        Label43.Text = "---"
    End Sub

    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        ' Every start therefore begins at LineValue(2), whatever index an earlier run stopped at.
        single_loop_index = 0
        Single_START = True
        Timer2.Enabled = True

        ' Pause and stop become usable, while start and Button14 stay disabled until the run ends
        ' or is stopped.
        Button13.Enabled = True
        Button14.Enabled = False
        Button15.Enabled = False
        Button16.Enabled = True
    End Sub

    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        ' The caption holds the pause state: "PAUZA" means running and "WZNÓW" means paused, and
        ' any other text does nothing. Single_START stays True while paused, so a tab change still
        ' resets a paused program, and resuming continues at the same index.
        If Button13.Text = "PAUZA" Then
            Timer2.Enabled = False
            Button13.Text = "WZNÓW"
        ElseIf Button13.Text = "WZNÓW" Then
            Timer2.Enabled = True
            Button13.Text = "PAUZA"
        End If
    End Sub

    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        ' Show opens Form2 without blocking this form.
        Form2.Show()
    End Sub

    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        'sprawdza za kazdym razm czy urządzenie jest podpięte, jak nie to kończy działania aplikacji
        FT_Status = FT_GetStatus(FT_Handle, FT_RxQ_Bytes, FT_TxQ_Bytes, FT_EventStatus)
        If FT_Status <> FT_OK Then
            ' The timer is disabled before the message appears, so ticks that arrive while the
            ' message box is open cannot raise more messages; after that the form closes.
            Timer3.Enabled = False
            ToolStripStatusLabel1.Text = "Nie połączony"
            ErrorMessage("Nie znaleziono urządzenia")
            Close()
            Exit Sub
        End If
    End Sub

End Class
