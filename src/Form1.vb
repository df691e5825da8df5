' Drives an eight-pin output device through the FT_ driver calls and loads a timed step program
' from a text file. Form1_Load opens device 0 and switches all eight pins to output bit mode,
' keeping the handle in FT_Handle for every later driver call. Each bit button reads the current
' pins, sets or clears one bit, writes the byte back, and recolours its two indicator ovals only
' after a successful write. The ovals' red or green colour is therefore the remembered on/off
' state that decides whether the next press sets or clears the bit. The file loader checks the
' period line, the SINGLE/LOOP line and every eight-character step line, and enables Button15 only
' when every check passes.
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index 0 holds the period, index 1 the mode and index 2 onward the steps; a file that fails
    ''' validation still stays here after loading.
    ''' </summary>
    Dim LineValue() As String       'Zmienna do czytania danych z pliku
    Dim NumLines As Integer         'Zmienna do liczenia ilości linii w pliku
    ''' <summary>
    ''' Filled by FT_Open in Form1_Load and passed unchanged to every later driver call.
    ''' </summary>
    Dim FT_Handle As Integer        'Uchwyt otwartego urządzenia
    ''' <summary>
    ''' Overwritten by each driver call; handlers test it only after the write, so the FT_GetBitMode
    ''' result is replaced before anyone looks at it.
    ''' </summary>
    Dim FT_Status As Integer        'Wynik ostatniego wywołania sterownika
    Dim ByteRead As Byte            'Odczytany stan portów
    Dim ByteWrite As Byte           'Stan portów do zapisu
    Dim BytesWritten As Integer
    Dim FT_RxQ_Bytes As Integer
    Dim FT_TxQ_Bytes As Integer
    Dim FT_EventStatus As Integer
    ''' <summary>
    ''' Set once in Form1_Load from the outcome of both FT_Open and FT_SetBitMode.
    ''' </summary>
    Dim Device_Found As Boolean     'Czy urządzenie zostało otwarte
    Dim Current_time_short As String 'Aktualny czas "GG:MM"
    Dim Single_START As Boolean     'Czy program z pliku jest uruchomiony
    Dim single_loop_index As Integer 'Numer kroku programu, liczony od 0
    Dim Byte_Write_temp As String   'Aktualny krok programu jako tekst

    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Interval comes from the first line of the loaded file, held between 250 and 60000 ms by
    ''' Button14_Click.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
  
    ''' <summary>
    ''' Checks the chosen file top to bottom and stops at the first bad line with Button15 disabled;
    ''' only a file that passes every check updates the step count, resets the counters and enables
    ''' Button15.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        'Pobieranie programu z pliku
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "txt files (*.txt)|*.txt"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Otwórz plik"
        OpenFileDialog1.FileName = " "
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            LineValue = System.IO.File.ReadAllLines(OpenFileDialog1.FileName) 'Przypisanie odczytanych lini z pliku do tablicy stringów
            NumLines = LineValue.Length 'Sprawdzenie ilości linii odczytanych z pliku
            ' TryParse guards the Parse on the next line, so empty, non-numeric, fractional
            ' ("1.5") or out-of-range text lands in the Else branch instead of throwing.
            If NumLines > 0 AndAlso Integer.TryParse(LineValue(0), Nothing) Then         'Sprawdzenie czy pierwszy wiersz w pliku jest wartością liczbową
                ' Worked values: "100" becomes 250 after the lower clamp, "-20" becomes 1 from
                ' Math.Max and then 250, "90000" is capped at 60000, and "1500" stays 1500.
                Timer2.Interval = Math.Max(Integer.Parse(LineValue(0)), 1)
                If Timer2.Interval < 250 Then
                    Timer2.Interval = 250
                End If
                If Timer2.Interval > 1 * 60 * 1000 Then
                    Timer2.Interval = 1 * 60 * 1000
                End If
                ' The / operator gives a Double, so 1500 ms is shown as 1.5 sek, using the current
                ' culture's decimal separator.
                Label29.Text = Me.Timer2.Interval / 1000 & " sek"
            Else
                ' Interval keeps its previous value on this path because Parse is never reached.
                Button15.Enabled = False
                Label29.Text = "---"
                Label36.Text = "Błąd - plik nie został odczytany poprawnie"
                ErrorMessage("Zła wartość stałej CZAS.")
                Exit Sub
            End If
            ' NumLines > 1 guards index 1, so a file with only the period line fails here; by then
            ' Timer2.Interval and Label29 already hold the new period.
            If NumLines > 1 AndAlso (LineValue(1) = "SINGLE" Or LineValue(1) = "LOOP") Then      'Sprawdzenie czy drugi wiersz ma zawartość "SINGLE" czy "LOOP"
                Label30.Text = LineValue(1)
            Else
                Button15.Enabled = False
                Label36.Text = "Błąd - plik nie został odczytany poprawnie"
                ErrorMessage("Zła wartość stałej SEKWENCJA")
                Exit Sub
            End If
            ' With exactly two lines the loop runs zero times, so a file with no steps is accepted
            ' with a step count of 0.
            For i As Integer = 2 To NumLines - 1                    'Pozostałe linie nie zawierające stałych sprawdzanie czy są liczbowe
                ' Each step must be exactly eight characters, each 0 or 1: "10100001" passes,
                ' while "1010001" (seven characters), "1010 0001" or an empty line fail.
                If Not LineValue(i) Like "[01][01][01][01][01][01][01][01]" Then
                    Button15.Enabled = False
                    Label36.Text = "Błąd - plik nie został odczytany poprawnie"
                    ' i + 1 turns the array index into the file's line number, so the third line
                    ' (index 2) is reported as 3; + binds tighter than &, so the sum is computed
                    ' before concatenation.
                    MessageBox.Show("Błąd w programie. Linia nr:" & i + 1, "Błąd", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next

            ' Subtracting two removes the period and mode lines; a five-line file shows 3 steps.
            Label41.Text = (NumLines - 2).ToString                  'Licznik ilości linii z programem
            Label43.Text = "---"                                    'Wyzerowanie krokomierza
            Label44.Text = "0"
            Label45.Text = "0"
            Label46.Text = "0"
            Label47.Text = "0"
            Label48.Text = "0"
            Label49.Text = "0"
            Label50.Text = "0"
            Label51.Text = "0"
            Label36.Text = "Plik został odczytany poprawnie"
            ' This is the only place Button15 is enabled after a load.
            Button15.Enabled = True
        Else
            ' Cancelling the dialog also disables Button15, even when an earlier file loaded
            ' correctly and its lines are still in LineValue.
            Button15.Enabled = False
            Label36.Text = "Błąd - plik nie został odczytany poprawnie"
        End If
    End Sub
    ''' <summary>
    ''' ORing any value read by FT_GetBitMode with 11111111 always gives 255, so all eight pins are
    ''' driven high whatever the read returned.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click 'Załącz wszystkie
        Dim FT_Dir_Current As Byte
        FT_Status = FT_GetBitMode(FT_Handle, FT_Dir_Current)

        Dim FT_Bytes_Written As Integer
        Dim FT_Dir_New As Byte
        FT_Dir_New = FT_Dir_Current Or Convert.ToInt32("11111111", 2)
        ' One byte is written; on a failed status the handler returns before the ovals change, so
        ' the indicators keep showing the last successful state.
        FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
        If Not (FT_Status = FT_OK) Then
            Exit Sub
        End If
        ' Each bit has two ovals (bit 0 uses OvalShape1 and OvalShape11, and so on), and turning
        ' all of them green makes every single-bit button clear its bit on its next press.
        OvalShape1.FillColor = Color.LawnGreen
        OvalShape5.FillColor = Color.LawnGreen
        OvalShape7.FillColor = Color.LawnGreen
        OvalShape9.FillColor = Color.LawnGreen
        OvalShape4.FillColor = Color.LawnGreen
        OvalShape6.FillColor = Color.LawnGreen
        OvalShape8.FillColor = Color.LawnGreen
        OvalShape10.FillColor = Color.LawnGreen
        OvalShape11.FillColor = Color.LawnGreen
        OvalShape14.FillColor = Color.LawnGreen
        OvalShape16.FillColor = Color.LawnGreen
        OvalShape18.FillColor = Color.LawnGreen
        OvalShape12.FillColor = Color.LawnGreen
        OvalShape13.FillColor = Color.LawnGreen
        OvalShape15.FillColor = Color.LawnGreen
        OvalShape17.FillColor = Color.LawnGreen
    End Sub
    ''' <summary>
    ''' ANDing with 00000000 always gives 0, so all pins go low whatever the read returned.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click 'Załącz wszystkie bity na "0"
        Dim FT_Dir_Current As Byte
        FT_Status = FT_GetBitMode(FT_Handle, FT_Dir_Current)

        Dim FT_Bytes_Written As Integer
        Dim FT_Dir_New As Byte
        FT_Dir_New = FT_Dir_Current And Convert.ToInt32("00000000", 2)
        FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
        If Not (FT_Status = FT_OK) Then
            Exit Sub
        End If
        ' Red marks a bit as off, so after this every single-bit button sets its bit on its next
        ' press.
        OvalShape1.FillColor = Color.Red
        OvalShape5.FillColor = Color.Red
        OvalShape7.FillColor = Color.Red
        OvalShape9.FillColor = Color.Red
        OvalShape4.FillColor = Color.Red
        OvalShape6.FillColor = Color.Red
        OvalShape8.FillColor = Color.Red
        OvalShape10.FillColor = Color.Red
        OvalShape11.FillColor = Color.Red
        OvalShape14.FillColor = Color.Red
        OvalShape16.FillColor = Color.Red
        OvalShape18.FillColor = Color.Red
        OvalShape12.FillColor = Color.Red
        OvalShape13.FillColor = Color.Red
        OvalShape15.FillColor = Color.Red
        OvalShape17.FillColor = Color.Red
    End Sub
    ''' <summary>
    ''' Toggles bit 0 against the pin state read from the device, so the other seven bits are
    ''' written back as read; for example, reading 00000100 with OvalShape1 red writes 00000101.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click       'Załączenie bitu "0"
        Dim FT_Dir_Current As Byte
        FT_Status = FT_GetBitMode(FT_Handle, FT_Dir_Current) 'Przypisanie do zmiennej FT_Dir_Current aktualnego stany portów

        Dim FT_Bytes_Written As Integer
        Dim FT_Dir_New As Byte
        ' If the oval is neither red nor green, neither branch runs and nothing is written.
        If OvalShape1.FillColor = Color.Red Then
            ' Convert.ToInt32 gives an Integer; the Or result is narrowed back into a Byte on
            ' assignment and stays within 0 to 255 because both operands fit in eight bits.
            FT_Dir_New = FT_Dir_Current Or Convert.ToInt32("00000001", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape1.FillColor = Color.LawnGreen
            OvalShape11.FillColor = Color.LawnGreen
        ElseIf OvalShape1.FillColor = Color.LawnGreen Then
            ' The mask clears only bit 0: 00000101 And 11111110 gives 00000100.
            FT_Dir_New = FT_Dir_Current And Convert.ToInt32("11111110", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape1.FillColor = Color.Red
            OvalShape11.FillColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Same toggle for bit 1, shown on OvalShape5 and OvalShape14; reading 00000001 while red
    ''' writes 00000011.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click       'Załączenie bitu "1"
        Dim FT_Dir_Current As Byte
        FT_Status = FT_GetBitMode(FT_Handle, FT_Dir_Current) 'Przypisanie do zmiennej FT_Dir_Current aktualnego stany portów

        Dim FT_Bytes_Written As Integer
        Dim FT_Dir_New As Byte
        If OvalShape5.FillColor = Color.Red Then
            FT_Dir_New = FT_Dir_Current Or Convert.ToInt32("00000010", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape5.FillColor = Color.LawnGreen
            OvalShape14.FillColor = Color.LawnGreen
        ElseIf OvalShape5.FillColor = Color.LawnGreen Then
            FT_Dir_New = FT_Dir_Current And Convert.ToInt32("11111101", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape5.FillColor = Color.Red
            OvalShape14.FillColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for bit 2, shown on OvalShape7 and OvalShape16; reading 00000111 while green
    ''' writes 00000011.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click       'Załączenie bitu "2"
        Dim FT_Dir_Current As Byte
        FT_Status = FT_GetBitMode(FT_Handle, FT_Dir_Current) 'Przypisanie do zmiennej FT_Dir_Current aktualnego stany portów

        Dim FT_Bytes_Written As Integer
        Dim FT_Dir_New As Byte
        If OvalShape7.FillColor = Color.Red Then
            FT_Dir_New = FT_Dir_Current Or Convert.ToInt32("00000100", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape7.FillColor = Color.LawnGreen
            OvalShape16.FillColor = Color.LawnGreen
        ElseIf OvalShape7.FillColor = Color.LawnGreen Then
            FT_Dir_New = FT_Dir_Current And Convert.ToInt32("11111011", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape7.FillColor = Color.Red
            OvalShape16.FillColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for bit 3, shown on OvalShape9 and OvalShape18; the set mask is 8 and the clear
    ''' mask 247.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click       'Załączenie bitu "3"
        Dim FT_Dir_Current As Byte
        FT_Status = FT_GetBitMode(FT_Handle, FT_Dir_Current) 'Przypisanie do zmiennej FT_Dir_Current aktualnego stany portów

        Dim FT_Bytes_Written As Integer
        Dim FT_Dir_New As Byte
        If OvalShape9.FillColor = Color.Red Then
            FT_Dir_New = FT_Dir_Current Or Convert.ToInt32("00001000", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape9.FillColor = Color.LawnGreen
            OvalShape18.FillColor = Color.LawnGreen
        ElseIf OvalShape9.FillColor = Color.LawnGreen Then
            FT_Dir_New = FT_Dir_Current And Convert.ToInt32("11110111", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape9.FillColor = Color.Red
            OvalShape18.FillColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for bit 4, shown on OvalShape4 and OvalShape12, so the oval numbers don't follow
    ''' the bit order.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click       'Załączenie bitu "4"
        Dim FT_Dir_Current As Byte
        FT_Status = FT_GetBitMode(FT_Handle, FT_Dir_Current) 'Przypisanie do zmiennej FT_Dir_Current aktualnego stany portów

        Dim FT_Bytes_Written As Integer
        Dim FT_Dir_New As Byte
        If OvalShape4.FillColor = Color.Red Then
            FT_Dir_New = FT_Dir_Current Or Convert.ToInt32("00010000", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape4.FillColor = Color.LawnGreen
            OvalShape12.FillColor = Color.LawnGreen
        ElseIf OvalShape4.FillColor = Color.LawnGreen Then
            FT_Dir_New = FT_Dir_Current And Convert.ToInt32("11101111", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape4.FillColor = Color.Red
            OvalShape12.FillColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for bit 5, shown on OvalShape6 and OvalShape13; the set mask is 32 and the clear
    ''' mask 223.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click       'Załączenie bitu "5"
        Dim FT_Dir_Current As Byte
        FT_Status = FT_GetBitMode(FT_Handle, FT_Dir_Current) 'Przypisanie do zmiennej FT_Dir_Current aktualnego stany portów

        Dim FT_Bytes_Written As Integer
        Dim FT_Dir_New As Byte
        If OvalShape6.FillColor = Color.Red Then
            FT_Dir_New = FT_Dir_Current Or Convert.ToInt32("00100000", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape6.FillColor = Color.LawnGreen
            OvalShape13.FillColor = Color.LawnGreen
        ElseIf OvalShape6.FillColor = Color.LawnGreen Then
            FT_Dir_New = FT_Dir_Current And Convert.ToInt32("11011111", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape6.FillColor = Color.Red
            OvalShape13.FillColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for bit 6, shown on OvalShape8 and OvalShape15; the set mask is 64 and the clear
    ''' mask 191.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click       'Załączenie bitu "6"
        Dim FT_Dir_Current As Byte
        FT_Status = FT_GetBitMode(FT_Handle, FT_Dir_Current) 'Przypisanie do zmiennej FT_Dir_Current aktualnego stany portów

        Dim FT_Bytes_Written As Integer
        Dim FT_Dir_New As Byte
        If OvalShape8.FillColor = Color.Red Then
            FT_Dir_New = FT_Dir_Current Or Convert.ToInt32("01000000", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape8.FillColor = Color.LawnGreen
            OvalShape15.FillColor = Color.LawnGreen
        ElseIf OvalShape8.FillColor = Color.LawnGreen Then
            FT_Dir_New = FT_Dir_Current And Convert.ToInt32("10111111", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape8.FillColor = Color.Red
            OvalShape15.FillColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for bit 7, the highest pin, shown on OvalShape10 and OvalShape17; reading
    ''' 11111111 while green writes 01111111.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click     'Załączenie bitu "7"
        Dim FT_Dir_Current As Byte
        FT_Status = FT_GetBitMode(FT_Handle, FT_Dir_Current) 'Przypisanie do zmiennej FT_Dir_Current aktualnego stany portów

        Dim FT_Bytes_Written As Integer
        Dim FT_Dir_New As Byte
        If OvalShape10.FillColor = Color.Red Then
            FT_Dir_New = FT_Dir_Current Or Convert.ToInt32("10000000", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape10.FillColor = Color.LawnGreen
            OvalShape17.FillColor = Color.LawnGreen
        ElseIf OvalShape10.FillColor = Color.LawnGreen Then
            FT_Dir_New = FT_Dir_Current And Convert.ToInt32("01111111", 2)
            FT_Status = FT_Write_Bytes(FT_Handle, FT_Dir_New, 1, FT_Bytes_Written)
            If Not (FT_Status = FT_OK) Then
                Exit Sub
            End If
            OvalShape10.FillColor = Color.Red
            OvalShape17.FillColor = Color.Red
        End If
    End Sub

    'Otwarcie urządzenia: asynchroniczny bit-bang, wszystkie 8 pinów jako wyjścia
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Opens the device at index 0, the first one the driver lists.
        FT_Status = FT_Open(0, FT_Handle)
        If FT_Status = FT_OK Then
            ' The bit mode is set only when the open succeeded, so FT_Status afterwards reflects
            ' whichever call ran last and the next test covers both.
            FT_Status = FT_SetBitMode(FT_Handle, &HFF, 1)
        End If
        If FT_Status = FT_OK Then
            Device_Found = True
            ToolStripStatusLabel1.Text = "Połączony"
            ' Timer3 starts only after a successful connection.
            Timer3.Enabled = True
        Else
            Device_Found = False
            ToolStripStatusLabel1.Text = "Nie połączony"
            ' On failure the form still loads and its buttons stay usable, with Device_Found left
            ' False.
            ErrorMessage("Nie znaleziono urządzenia")
        End If
    End Sub

    'Zamykanie programu
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ' Closing the main form raises its closing events and ends the form's message loop.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows a modal error box titled "Błąd" that blocks the calling handler until the user presses
    ''' OK.
    ''' </summary>
    Private Sub ErrorMessage(ByVal info_string As String)
        MessageBox.Show(info_string, "Błąd", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
  End Class
