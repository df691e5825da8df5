' Runs a daily on/off schedule for eight output bits of a device driven through the FTDI D2XX
' library, one bit per row of the form. Each row pairs an on-time and an off-time text box in
' HH:MM form with a check box that arms it and two oval indicators. The fill colour of one
' indicator doubles as the row's remembered state: red for off, LawnGreen for on. The
' CheckedChanged handlers validate and lock a row's times when it is armed, and force its bit low
' when it is disarmed. Timer1_Tick then compares the armed rows against the clock. Every pin
' change is a read-modify-write of one port byte through the shared ByteRead and ByteWrite fields,
' so a row alters only its own bit.
Imports KPv103.D2XX_Unit_NET
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Armed rows are handled in the order CheckBox1, 4, 6, 8, 2, 3, 5, 7, which is bits 0 to 7. A
    ''' failed pin read or a failed write in any row ends the whole tick, so the rows after it wait
    ''' for the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Takes the five characters from index 11 of the default date-time string, which are the
        ' hour and minute when the current culture renders the date in ten characters followed by
        ' a space. The text is compared verbatim with the row boxes, so a match holds for every
        ' tick within that minute.
        Current_time_short = Date.Now.ToString.Substring(11, 5)

        '*********************************************************
        If CheckBox1.Checked = True Then
            ' The port is re-read in every row, not once per tick, so that a bit set or cleared by
            ' an earlier row in this tick is part of ByteRead and is not overwritten by this row's
            ' write.
            FT_Status = FT_GetBitMode(FT_Handle, ByteRead)
            If FT_Status <> FT_OK Then Exit Sub

            ' Bit 0 row: TextBox5 is the on-time and TextBox8 the off-time. The red test makes the
            ' switch happen once: the time text keeps matching for the whole minute, but after the
            ' first write the indicator is green and this condition fails. Equal on and off times
            ' block both branches, so such a row never switches.
            If TextBox5.Text = Current_time_short And OvalShape11.FillColor = Color.Red And TextBox5.Text <> TextBox8.Text Then
                ' Or keeps the other seven outputs as read, e.g. ByteRead &H0A Or &H1 gives &H0B.
                ByteWrite = ByteRead Or &H1
                ' A single byte carries the levels of all eight outputs.
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                ' On a failed write the indicators stay red, so a later tick in the same minute
                ' tries again.
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                ' OvalShape11 holds the state the tick tests; OvalShape1 is never tested here and
                ' only mirrors it.
                OvalShape11.FillColor = Color.LawnGreen
                OvalShape1.FillColor = Color.LawnGreen
            End If

            ' The on-branch above cannot be followed by this one in the same tick, because this
            ' branch needs the clock to equal TextBox8, which must differ from TextBox5.
            If TextBox8.Text = Current_time_short And OvalShape11.FillColor = Color.LawnGreen And TextBox5.Text <> TextBox8.Text Then
                ' The inverted mask clears only bit 0, e.g. &H0B And &HFE gives &H0A.
                ByteWrite = ByteRead And &HFE
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape11.FillColor = Color.Red
                OvalShape1.FillColor = Color.Red
            End If
        End If
        '********************************************************
        If CheckBox4.Checked = True Then
            ' Bit 1 row, the same pattern with mask pair &H2/&HFD: TextBox7 is the on-time,
            ' TextBox6 the off-time, and the state is kept in OvalShape14.
            FT_Status = FT_GetBitMode(FT_Handle, ByteRead)
            If FT_Status <> FT_OK Then Exit Sub

            If TextBox7.Text = Current_time_short And OvalShape14.FillColor = Color.Red And TextBox7.Text <> TextBox6.Text Then
                ByteWrite = ByteRead Or &H2
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape14.FillColor = Color.LawnGreen
                OvalShape5.FillColor = Color.LawnGreen
            End If

            If TextBox6.Text = Current_time_short And OvalShape14.FillColor = Color.LawnGreen And TextBox7.Text <> TextBox6.Text Then
                ByteWrite = ByteRead And &HFD
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape14.FillColor = Color.Red
                OvalShape5.FillColor = Color.Red
            End If
        End If
        '*******************************************************************************************
        If CheckBox6.Checked = True Then
            ' Bit 2 row: on-time TextBox10, off-time TextBox9, state in OvalShape16.
            FT_Status = FT_GetBitMode(FT_Handle, ByteRead)
            If FT_Status <> FT_OK Then Exit Sub

            If TextBox10.Text = Current_time_short And OvalShape16.FillColor = Color.Red And TextBox10.Text <> TextBox9.Text Then
                ByteWrite = ByteRead Or &H4
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape16.FillColor = Color.LawnGreen
                OvalShape7.FillColor = Color.LawnGreen
            End If

            If TextBox9.Text = Current_time_short And OvalShape16.FillColor = Color.LawnGreen And TextBox10.Text <> TextBox9.Text Then
                ByteWrite = ByteRead And &HFB
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape16.FillColor = Color.Red
                OvalShape7.FillColor = Color.Red
            End If
        End If
        '******************************************************************************************
        If CheckBox8.Checked = True Then
            ' Bit 3 row: on-time TextBox12, off-time TextBox11, state in OvalShape18.
            FT_Status = FT_GetBitMode(FT_Handle, ByteRead)
            If FT_Status <> FT_OK Then Exit Sub

            If TextBox12.Text = Current_time_short And OvalShape18.FillColor = Color.Red And TextBox12.Text <> TextBox11.Text Then
                ByteWrite = ByteRead Or &H8
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape18.FillColor = Color.LawnGreen
                OvalShape9.FillColor = Color.LawnGreen
            End If

            If TextBox11.Text = Current_time_short And OvalShape18.FillColor = Color.LawnGreen And TextBox12.Text <> TextBox11.Text Then
                ByteWrite = ByteRead And &HF7
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape18.FillColor = Color.Red
                OvalShape9.FillColor = Color.Red
            End If
        End If
        '*******************************************************************************************

        If CheckBox2.Checked = True Then
            ' Bit 4 row: on-time TextBox14, off-time TextBox13, state in OvalShape12, mask pair
            ' &H10/&HEF.
            FT_Status = FT_GetBitMode(FT_Handle, ByteRead)
            If FT_Status <> FT_OK Then Exit Sub

            If TextBox14.Text = Current_time_short And OvalShape12.FillColor = Color.Red And TextBox14.Text <> TextBox13.Text Then
                ByteWrite = ByteRead Or &H10
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape12.FillColor = Color.LawnGreen
                OvalShape4.FillColor = Color.LawnGreen
            End If
            If TextBox13.Text = Current_time_short And OvalShape12.FillColor = Color.LawnGreen And TextBox14.Text <> TextBox13.Text Then
                ByteWrite = ByteRead And &HEF
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape12.FillColor = Color.Red
                OvalShape4.FillColor = Color.Red
            End If
        End If
        '******************************************************************************************
        If CheckBox3.Checked = True Then
            ' Bit 5 row: on-time TextBox16, off-time TextBox15, state in OvalShape13.
            FT_Status = FT_GetBitMode(FT_Handle, ByteRead)
            If FT_Status <> FT_OK Then Exit Sub

            If TextBox16.Text = Current_time_short And OvalShape13.FillColor = Color.Red And TextBox16.Text <> TextBox15.Text Then
                ByteWrite = ByteRead Or &H20
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape13.FillColor = Color.LawnGreen
                OvalShape6.FillColor = Color.LawnGreen
            End If

            If TextBox15.Text = Current_time_short And OvalShape13.FillColor = Color.LawnGreen And TextBox16.Text <> TextBox15.Text Then
                ByteWrite = ByteRead And &HDF
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape13.FillColor = Color.Red
                OvalShape6.FillColor = Color.Red
            End If
        End If
        '******************************************************************************************
        If CheckBox5.Checked = True Then
            ' Bit 6 row: on-time TextBox18, off-time TextBox17, state in OvalShape15.
            FT_Status = FT_GetBitMode(FT_Handle, ByteRead)
            If FT_Status <> FT_OK Then Exit Sub

            If TextBox18.Text = Current_time_short And OvalShape15.FillColor = Color.Red And TextBox18.Text <> TextBox17.Text Then
                ByteWrite = ByteRead Or &H40
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape15.FillColor = Color.LawnGreen
                OvalShape8.FillColor = Color.LawnGreen
            End If

            If TextBox17.Text = Current_time_short And OvalShape15.FillColor = Color.LawnGreen And TextBox18.Text <> TextBox17.Text Then
                ByteWrite = ByteRead And &HBF
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape15.FillColor = Color.Red
                OvalShape8.FillColor = Color.Red
            End If
        End If
        '******************************************************************************************
        If CheckBox7.Checked = True Then
            ' Bit 7 row: on-time TextBox20, off-time TextBox19, state in OvalShape17.
            FT_Status = FT_GetBitMode(FT_Handle, ByteRead)
            If FT_Status <> FT_OK Then Exit Sub

            If TextBox20.Text = Current_time_short And OvalShape17.FillColor = Color.Red And TextBox20.Text <> TextBox19.Text Then
                ' &H80 is the top bit, e.g. &H0F Or &H80 gives &H8F.
                ByteWrite = ByteRead Or &H80
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape17.FillColor = Color.LawnGreen
                OvalShape10.FillColor = Color.LawnGreen
            End If

            If TextBox19.Text = Current_time_short And OvalShape17.FillColor = Color.LawnGreen And TextBox20.Text <> TextBox19.Text Then
                ByteWrite = ByteRead And &H7F
                FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
                If FT_Status <> FT_OK Then ErrorMessage("Błąd zapisu") : Exit Sub
                OvalShape17.FillColor = Color.Red
                OvalShape10.FillColor = Color.Red
            End If
        End If
    End Sub

    ''' <summary>
    ''' Arms or disarms the bit 0 row. When either text is not a valid HH:MM time, the handler
    ''' unticks the box itself. That raises this event again with Checked False and runs the disarm
    ''' branch.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The read comes first because the disarm branch needs the current levels. If the read
        ' fails, the handler returns at once, with no validation, locking or pin change for this
        ' click.
        FT_Status = FT_GetBitMode(FT_Handle, ByteRead)
        If FT_Status <> FT_OK Then Exit Sub


        If CheckBox1.Checked = True Then
            ' AndAlso lets Substring(2, 1) run only once both strings are known to be five
            ' characters long, since Substring on a shorter string throws. For example, "7:30" has
            ' length 4 and is rejected here.
            If (TextBox5.Text.Length = 5 And TextBox8.Text.Length = 5) AndAlso (TextBox5.Text.Substring(2, 1) = ":" And TextBox8.Text.Substring(2, 1) = ":") Then
                ' Like "##" accepts exactly two digits, so "ab" or " 7" fails here. The nested If
                ' keeps Convert.ToInt32 from ever seeing non-digits.
                If TextBox5.Text.Substring(0, 2) Like "##" And TextBox5.Text.Substring(3, 2) Like "##" And TextBox8.Text.Substring(0, 2) Like "##" And TextBox8.Text.Substring(3, 2) Like "##" Then
                    ' Hours must be 00 to 23 and minutes 00 to 59 in both boxes, so "24:00" or
                    ' "12:60" unticks the box.
                    If Convert.ToInt32(TextBox5.Text.Substring(0, 2), 10) < 24 And Convert.ToInt32(TextBox5.Text.Substring(3, 2), 10) < 60 And Convert.ToInt32(TextBox8.Text.Substring(0, 2), 10) < 24 And Convert.ToInt32(TextBox8.Text.Substring(3, 2), 10) < 60 Then
                        ' Locking keeps the armed times fixed while Timer1_Tick compares them.
                        ' Arming writes nothing, so the row's current indicator colour decides
                        ' whether the on-time or the off-time acts next.
                        TextBox5.ReadOnly = True
                        TextBox8.ReadOnly = True
                    Else : CheckBox1.Checked = False
                    End If
                Else : CheckBox1.Checked = False
                End If
            Else : CheckBox1.Checked = False
            End If
        Else
            TextBox5.ReadOnly = False
            TextBox8.ReadOnly = False

            ' Disarming forces the bit low at once, whatever the schedule, e.g. &H0F And &HFE
            ' gives &H0E.
            ByteWrite = ByteRead And &HFE
            FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
            If FT_Status <> FT_OK Then Exit Sub
            ' Resetting both indicators to red means the next arming waits for the on-time, which
            ' matches the tick's red guard.
            OvalShape1.FillColor = Color.Red
            OvalShape11.FillColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same arming and disarming rules for the bit 1 row, using TextBox7 and TextBox6, with the bit
    ''' cleared by &amp;HFD.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        FT_Status = FT_GetBitMode(FT_Handle, ByteRead)
        If FT_Status <> FT_OK Then Exit Sub


        If CheckBox4.Checked = True Then
            If (TextBox7.Text.Length = 5 And TextBox6.Text.Length = 5) AndAlso (TextBox7.Text.Substring(2, 1) = ":" And TextBox6.Text.Substring(2, 1) = ":") Then
                If TextBox7.Text.Substring(0, 2) Like "##" And TextBox7.Text.Substring(3, 2) Like "##" And TextBox6.Text.Substring(0, 2) Like "##" And TextBox6.Text.Substring(3, 2) Like "##" Then
                    If Convert.ToInt32(TextBox7.Text.Substring(0, 2), 10) < 24 And Convert.ToInt32(TextBox7.Text.Substring(3, 2), 10) < 60 And Convert.ToInt32(TextBox6.Text.Substring(0, 2), 10) < 24 And Convert.ToInt32(TextBox6.Text.Substring(3, 2), 10) < 60 Then
                        TextBox7.ReadOnly = True
                        TextBox6.ReadOnly = True
                    Else : CheckBox4.Checked = False
                    End If
                Else : CheckBox4.Checked = False
                End If
            Else : CheckBox4.Checked = False
            End If

        Else
            TextBox7.ReadOnly = False
            TextBox6.ReadOnly = False

            ByteWrite = ByteRead And &HFD
            FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
            If FT_Status <> FT_OK Then Exit Sub
            OvalShape5.FillColor = Color.Red
            OvalShape14.FillColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same rules for the bit 2 row, using TextBox10 and TextBox9, with the bit cleared by
    ''' &amp;HFB.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        FT_Status = FT_GetBitMode(FT_Handle, ByteRead)
        If FT_Status <> FT_OK Then Exit Sub


        If CheckBox6.Checked = True Then
            If (TextBox10.Text.Length = 5 And TextBox9.Text.Length = 5) AndAlso (TextBox10.Text.Substring(2, 1) = ":" And TextBox9.Text.Substring(2, 1) = ":") Then
                If TextBox10.Text.Substring(0, 2) Like "##" And TextBox10.Text.Substring(3, 2) Like "##" And TextBox9.Text.Substring(0, 2) Like "##" And TextBox9.Text.Substring(3, 2) Like "##" Then
                    If Convert.ToInt32(TextBox10.Text.Substring(0, 2), 10) < 24 And Convert.ToInt32(TextBox10.Text.Substring(3, 2), 10) < 60 And Convert.ToInt32(TextBox9.Text.Substring(0, 2), 10) < 24 And Convert.ToInt32(TextBox9.Text.Substring(3, 2), 10) < 60 Then
                        TextBox10.ReadOnly = True
                        TextBox9.ReadOnly = True
                    Else : CheckBox6.Checked = False
                    End If
                Else : CheckBox6.Checked = False
                End If
            Else : CheckBox6.Checked = False
            End If
        Else
            TextBox10.ReadOnly = False
            TextBox9.ReadOnly = False

            ByteWrite = ByteRead And &HFB
            FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
            If FT_Status <> FT_OK Then Exit Sub
            OvalShape7.FillColor = Color.Red
            OvalShape16.FillColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same rules for the bit 3 row, using TextBox12 and TextBox11, with the bit cleared by
    ''' &amp;HF7.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        FT_Status = FT_GetBitMode(FT_Handle, ByteRead)
        If FT_Status <> FT_OK Then Exit Sub


        If CheckBox8.Checked = True Then
            If (TextBox12.Text.Length = 5 And TextBox11.Text.Length = 5) AndAlso (TextBox12.Text.Substring(2, 1) = ":" And TextBox11.Text.Substring(2, 1) = ":") Then
                If TextBox12.Text.Substring(0, 2) Like "##" And TextBox12.Text.Substring(3, 2) Like "##" And TextBox11.Text.Substring(0, 2) Like "##" And TextBox11.Text.Substring(3, 2) Like "##" Then
                    If Convert.ToInt32(TextBox12.Text.Substring(0, 2), 10) < 24 And Convert.ToInt32(TextBox12.Text.Substring(3, 2), 10) < 60 And Convert.ToInt32(TextBox11.Text.Substring(0, 2), 10) < 24 And Convert.ToInt32(TextBox11.Text.Substring(3, 2), 10) < 60 Then
                        TextBox12.ReadOnly = True
                        TextBox11.ReadOnly = True
                    Else : CheckBox8.Checked = False
                    End If
                Else : CheckBox8.Checked = False
                End If
            Else : CheckBox8.Checked = False
            End If
        Else
            TextBox12.ReadOnly = False
            TextBox11.ReadOnly = False

            ByteWrite = ByteRead And &HF7
            FT_Status = FT_Write_Bytes(FT_Handle, ByteWrite, 1, BytesWritten)
            If FT_Status <> FT_OK Then Exit Sub
            OvalShape9.FillColor = Color.Red
            OvalShape18.FillColor = Color.Red
        End If
    End Sub


End Class
