Imports KPv103.My.Resources 'import biblioteki

Public Class Form2 'Dodawanie kodu do Formularza 2

    'Zamykanie okna O programie
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    'Link do poczty autora
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Passing True keeps the copied text on the clipboard after this application exits. The
        ' link is copied, never opened.
        Clipboard.SetDataObject(LinkLabel1.Text, True) 'skopiowanie do schowka
        MessageBox.Show("Adres e-mail został skopiowany do schowka", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
