''' <summary>
''' Shows a small localized dialog about software updates, working with the main form Form1. On load
''' it picks one language row from a fixed text table, using Form1.OPZ_Linguaggio, and fills the
''' caption and three labels. The button starts Form1's update check, and the link opens a web page
''' and then closes the dialog. Closing the dialog makes Form1 enabled and topmost again.
''' </summary>
Public Class Form2
    Private Sub Form2_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Me.TopMost = False
        Form1.TopMost = True
        Form1.Enabled = True
    End Sub

    Private Sub Form2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Bounds are inclusive, so this is 7 rows by 4 columns: the row is the language index (0
        ' to 6) and the column is the text slot.
        Dim TESTI(6, 3) As String

        ' Selects the column filled by the next block of seven assignments and is advanced after
        ' each block.
        Dim B0_COL As Integer = 0

        TESTI(0, B0_COL) = "Check for updates."
        TESTI(1, B0_COL) = "Controlla degli aggiornamenti."
        TESTI(2, B0_COL) = "Vérifier les mises à jour."
        TESTI(3, B0_COL) = "Nach Updates suchen."
        TESTI(4, B0_COL) = "Comprobar si hay actualizaciones."
        TESTI(5, B0_COL) = "Verificar atualizações."
        TESTI(6, B0_COL) = "Проверить наличие обновлений."
        B0_COL = 1

        TESTI(0, B0_COL) = "Go to:"
        TESTI(1, B0_COL) = "Vai a:"
        TESTI(2, B0_COL) = "Aller à:"
        TESTI(3, B0_COL) = "Wechseln zu:"
        TESTI(4, B0_COL) = "Saltar a:"
        TESTI(5, B0_COL) = "Ir para:"
        TESTI(6, B0_COL) = "Перейти к:"
        B0_COL = 2

        TESTI(0, B0_COL) = "Date:"
        TESTI(1, B0_COL) = "Data:"
        TESTI(2, B0_COL) = "Date:"
        TESTI(3, B0_COL) = "Datum:"
        TESTI(4, B0_COL) = "Fecha:"
        TESTI(5, B0_COL) = "Data:"
        TESTI(6, B0_COL) = "Дата:"
        B0_COL = 3

        TESTI(0, B0_COL) = "to download the update."
        TESTI(1, B0_COL) = "per scaricare l'aggiornamento."
        TESTI(2, B0_COL) = "pour télécharger la mise à jour."
        TESTI(3, B0_COL) = "das Update zum Download bereit."
        TESTI(4, B0_COL) = "para descargar la actualización."
        TESTI(5, B0_COL) = "para baixar a atualização."
        TESTI(6, B0_COL) = "для загрузки обновления продукта."

        ' OPZ_Linguaggio must be 0 to 6, or the lookup throws IndexOutOfRangeException; for
        ' example, 3 gives the caption "Nach Updates suchen.".
        Me.Text = TESTI(Form1.OPZ_Linguaggio, 0)
        Label5.Text = TESTI(Form1.OPZ_Linguaggio, 1)
        Label6.Text = TESTI(Form1.OPZ_Linguaggio, 2)
        Label7.Text = TESTI(Form1.OPZ_Linguaggio, 3)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://movebot.example/movebot-free-edition-official-page/")
        ' Closing afterwards runs Form2_Closing, so Form1 is re-enabled even though it is
        ' minimized.
        Form1.WindowState = FormWindowState.Minimized
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Sound 5 plays only when the sound option is nonzero, before the update check runs.
        If Form1.OPZ_Suono_ONOFF <> 0 Then Form1.SUONA_WAV(5)
        Form1.CONTROLLA_AGGIORNAMENTI_SOFTWARE()
    End Sub
End Class
