' Test helpers: the board file that the D2XX stand-in reads, and a user who answers the modal
' dialogs (message boxes and the file dialog) that block a test under Mono.

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module User

    ' Points the board stand-in at a new file, all relays off.
    Function NewBoard() As String
        Dim board As String = Path.GetTempFileName()
        File.WriteAllText(board, "00000000")
        Environment.SetEnvironmentVariable("FTD2XX_DEVICE", board)
        Return board
    End Function

    ' Opens the main window as the program does, in Polish as its users run it.
    Function Start(Optional messages As List(Of String) = Nothing) As Form1
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pl-PL")
        Dim form As New Form1()
        Dim shown = Answering(Sub() form.Show())
        If messages IsNot Nothing Then messages.AddRange(shown)
        Return form
    End Function

    ' Runs act and answers each dialog it opens: a message box's text is kept and OK pressed; the
    ' file dialog gets fileName typed and Open pressed, or Cancel where fileName is Nothing.
    Function Answering(act As Action, Optional fileName As String = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim watch As New Timer With {.Interval = 50}
        AddHandler watch.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToArray()
                    Dim buttons = dialog.Controls.OfType(Of Button)()
                    If dialog.GetType().Name = "MessageBoxForm" Then
                        messages.Add(CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)))
                        buttons.First().PerformClick()
                    ElseIf dialog.GetType().Name = "DialogForm" AndAlso fileName Is Nothing Then
                        buttons.First(Function(b) b.Text = "Cancel").PerformClick()
                    ElseIf dialog.GetType().Name = "DialogForm" Then
                        dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                        buttons.First(Function(b) b.Text = "Open").PerformClick()
                    End If
                Next
            End Sub
        watch.Start()
        Try
            act()
        Finally
            watch.Dispose()
        End Try
        Return messages
    End Function

    ' The time "HH:MM" that many minutes from now, kept clear of a minute's end.
    Function Clock(minutes As Integer) As String
        If Date.Now.Second >= 58 Then Threading.Thread.Sleep(3000)
        Return Date.Now.AddMinutes(minutes).ToString("HH:mm")
    End Function

    ' One tick of a timer, through the handlers that the form gave it.
    Sub Tick(timer As Timer)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(timer, {EventArgs.Empty})
    End Sub

End Module
