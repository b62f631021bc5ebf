' Implements the unlock-code dialog. The user pastes a code of four dash-separated segments, and
' Validate_CODE runs four independent checks on it, each setting one flag in Check_Produced. It
' then shows the success or failure picture and stores the outcome in Form1.UNLOCK_CODE. The
' checks use the character sum of the first segment, a weighted character sum and the length of
' the product code joined with TextBox3's text, and the length of the fourth segment, whose
' characters 2 to 7 also set the option checkboxes. Load and Closing work as a pair: Load makes
' this dialog topmost and disables Form1, and Closing gives the foreground back and re-enables
' Form1.
Imports System.Security.Principal
Imports System.ComponentModel
Imports System.IO

Public Class Form4
    'FUNZIONE ANTI BANNER
    Public Function CodiceAntiBanner(ByVal Input_String As String, ByVal Code As Integer) As Integer

        ' Adds up the character codes of Input_String and returns that sum; both branches give the
        ' same value, because Code is returned only when it already equals the sum. Example: "AB"
        ' gives 65 + 66 = 131 whatever Code is, and an empty string gives 0.
        Dim Chr(0 To Input_String.Length) As Byte
        Dim Somma As Integer

        Somma = 0

        For i = 1 To Input_String.Length
            ' GetChar is 1-based, hence i - 1 for the array index.
            Chr(i - 1) = Asc(GetChar(Input_String, i))
            Somma = Somma + Chr(i - 1)
        Next

        If Somma = Code Then
            Return Code
        Else
            Return Somma
        End If

    End Function

    ''' <summary>
    ''' Needs the segments in the order name-sum, weighted sum, length, bits. An empty code or the
    ''' literal "Free_Edition" skips every check and leaves the pictures and Form1.UNLOCK_CODE
    ''' untouched.
    ''' </summary>
    Public Sub Validate_CODE()
        'UNLOCK CODE
        'Lista Controlli:
        '1-wait all controls must be 4 to validate unlock code
        Dim Check_Produced(0 To 3) As Byte

        Dim Code As String = TextBox1.Text

        Try
            'PRIMO CONTROLLO
            If Code.Length > 0 And Code <> "Free_Edition" Then
                Dim ArrayCodes As String()
                ' With fewer than four segments, ArrayCodes(3) throws and control goes to the
                ' Catch, which shows the error picture; segments after the fourth are ignored.
                ArrayCodes = Code.Split("-")
                'Verifica ANTI BANNER
                Dim ANTI_BANNER As Integer
                ' Check 1 passes when the fourth segment, converted by ZallaTia_BYTE_BIT_to_BYTE,
                ' plus 744 equals the character sum of the first segment. Example: "ABCDEFGHIJKL"
                ' sums to 846, so the fourth segment must convert to 102 and be exactly 8
                ' characters long.
                ANTI_BANNER = ZallaTia.ZallaTia_BYTE_BIT_to_BYTE(ArrayCodes(3)) + 744
                Dim USER_INPut As Integer
                USER_INPut = CodiceAntiBanner(ArrayCodes(0), ANTI_BANNER)

                If ANTI_BANNER = USER_INPut And ArrayCodes(3).Length = 8 Then
                    'ACCESO AL PRIMO CONTROLLO
                    Check_Produced(0) = 1

                Else

                    'ACCESSO NEGATO
                    Check_Produced(0) = 0

                End If


                'SECONDO CONTROLLO
                Dim iAnswer As Single
                Dim Somme As Single
                Dim sTmp As String
                Dim sTmpData As String
                ' Weights start at 0.1 and grow by 0.1 per character, so position counts as well
                ' as content.
                iAnswer = 0.1
                Somme = 0
                'Leggo la stringa e converto in valori numerici
                sTmpData = ZallaTia.ZallaTia_CODICE_GET_SERIAL_UUID(1, False)
                ' Uses the same ZallaTia_CODICE_GET_SERIAL_UUID(1, False) value that Load shows in
                ' TextBox2, so the code depends on this product code and on TextBox3's text.
                sTmp = sTmpData + TextBox3.Text
                Dim x, y As Integer
                For Each c In sTmp.ToArray
                    'Creo la somma pesata dei caratteri convertiti in valori numerici
                    Somme += Asc(c) * iAnswer
                    iAnswer += 0.1

                Next

                ' Converting Single to Integer rounds to the nearest whole number, with halves
                ' going to the even neighbour, so 19.7 becomes 20.
                Dim Val_X As Integer = (Somme)
                x = Val(ArrayCodes(1))
                ' The length test is on the text and Val on its number, so leading zeros are
                ' allowed: a weighted sum of 20 needs the segment "000020".
                If Val_X = x And ArrayCodes(1).Length = 6 Then
                    'ACCESSO AL SECONDO CONTROLLO

                    Check_Produced(1) = 1

                Else

                    'ACCESSO NEGATO

                    Check_Produced(1) = 0

                End If


                'TERZO CONTROLLO
                Dim Val_Y As Integer = (sTmp.Length)
                ' Check 3 compares the length of the combined product code and TextBox3 text with
                ' the third segment, which must be exactly 3 characters. Example: 45 characters
                ' needs "045".
                y = Val(ArrayCodes(2))
                If Val_Y = y And ArrayCodes(2).Length = 3 Then

                    'ACCESSO AL TERZO CONTROLLO

                    Check_Produced(2) = 1

                Else

                    'ACCESSO NEGATO
                    Check_Produced(2) = 0

                End If

                'QUARTO CONTROLLO

                Dim chars(0) As Char
                chars = ArrayCodes(3).ToCharArray
                ' GetUpperBound gives the last index, so an 8-character segment yields 7 and
                ' passes check 4.
                Dim Num_Cicli As Integer = chars.GetUpperBound(0)

                'Attiva le opzioni secondo Bit
                If Num_Cicli > 07 Then
                    Check_Produced(3) = 0
                Else
                    'ACCESSO AL QUARTO CONTROLLO
                    Check_Produced(3) = 1
                End If

                'Visualizzo le opzioni aggiuntive
                'PRIMA OPZIONE AGGIUNTIVA [MVBT01] Gestione cartelle sorgente 30/100
                If chars(2) = "1" Then
                    ' Characters 2 through 7 of the fourth segment are read whatever its length,
                    ' so a shorter segment throws here and the Catch reports it. "1" ticks a box
                    ' and any other character clears it.
                    CheckBox1.Checked = True
                Else
                    CheckBox1.Checked = False
                End If
                'SECONDA OPZIONE AGGIUNTIVA [MVBT02] Gestione estensioni 2/5
                If chars(2) = "1" Then
                    CheckBox1.Checked = True
                Else
                    CheckBox1.Checked = False
                End If
                'TERZA OPZIONE AGGIUNTIVA [MVBT03] Gestione comando ESEGUI
                If chars(3) = "1" Then
                    CheckBox2.Checked = True
                Else
                    CheckBox2.Checked = False
                End If
                'QUARTA OPZIONE AGGIUNTIVA [MVBT04] Gestione avanzata ed estesa TIMER E TEMPI
                If chars(4) = "1" Then
                    CheckBox3.Checked = True
                Else
                    CheckBox3.Checked = False
                End If
                'QUINTA OPZIONE  AGGIUNTIVA [MVBT05] Gestione SALVA/APRI JOB PERSONALIZZATO
                If chars(5) = "1" Then
                    CheckBox4.Checked = True
                Else
                    CheckBox4.Checked = False
                End If
                'SESTA OPZIONE AGGIUNTIVA [MVBT06] Gestione SUPPORTO LINGUAGGIO
                If chars(6) = "1" Then
                    CheckBox5.Checked = True
                Else
                    CheckBox5.Checked = False
                End If
                'SETTIMA OPZIONE  AGGIUNTIVA [MVBT07] Gestione COMPLETA
                If chars(7) = "1" Then
                    CheckBox6.Checked = True
                Else
                    CheckBox6.Checked = False
                End If

                'VERIFICO IL RISULTATO DEL PRODOTTO
                '4 per avere successo
                Dim V0 As Byte = Check_Produced(0) + Check_Produced(1) + Check_Produced(2) + Check_Produced(3)
                ' Each flag is 0 or 1, so only all four checks passing reaches 4.
                If V0 = 4 Then
                    'MOSTRA CODICE VALIDO
                    PictureBox3.Visible = True
                    PictureBox2.Visible = False
                    PictureBox1.Visible = False
                    ' Sound 13 marks success, and sound 15 below marks failure, each only when
                    ' Form1.OPZ_Suono_ONOFF is 1.
                    If Form1.OPZ_Suono_ONOFF = 1 Then
                        Form1.SUONA_WAV(13)
                    End If
                    ' Stores the whole pasted code, including the dashes, as the active unlock
                    ' code.
                    Form1.UNLOCK_CODE = Code
                Else
                    'MOSTRA CODICE ERRATO
                    PictureBox3.Visible = False
                    PictureBox2.Visible = True
                    PictureBox1.Visible = False
                    If Form1.OPZ_Suono_ONOFF = 1 Then
                        Form1.SUONA_WAV(15)
                    End If
                    ' A failed check falls back to "Free_Edition", which Load then turns into the
                    ' neutral picture the next time the dialog opens.
                    Form1.UNLOCK_CODE = "Free_Edition"
                End If


            End If

        Catch ex As Exception

            ' Reached on malformed input, such as missing segments or a short fourth segment.
            ' Form1.UNLOCK_CODE keeps whatever value it had before.
            PictureBox3.Visible = False
            PictureBox2.Visible = True
            PictureBox1.Visible = False
            Dim SourceError As String = ex.Source
            Dim Messaggio As String = "Dati mancanti o formato errato."

            ' The message box appears only when Form1.OPZ_Mostra_MSG is 1, but the error is always
            ' written to Form1's monitor with the exception source.
            If Form1.OPZ_Mostra_MSG = 1 Then
                MessageBox.Show(Messaggio, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            Form1.SCRIVI_NEL_MONITOR(SourceError, Messaggio)

        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Validation runs only on this click, not while typing.
        Validate_CODE()
    End Sub

    Private Sub Form4_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        'Impostazioni finestra
        Me.TopMost = False
        ' Undoes Load's window settings, so Form1 becomes usable again however the dialog is
        ' closed.
        Form1.TopMost = True
        Form1.Enabled = True

    End Sub

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Impostazioni finestra
        Me.TopMost = True
        ' Form1 stays disabled until Closing re-enables it, which keeps the user in this dialog.
        Form1.TopMost = False
        Form1.Enabled = False


        'Languages

        Dim AR As Object(,) = New Object(6, 5) {}

        ' Rows 0 to 6 are the languages (English, Italian, French, German, Spanish, Portuguese,
        ' Russian) and columns 0 to 5 are the text slots. Each row must fill every column used
        ' below.
        AR(0, 0) = "Copy and paste the unlock code."
        AR(1, 0) = "Copia e incolla il tuo Codice di Sblocco."
        AR(2, 0) = "Copiez et collez le code de déverrouillage."
        AR(3, 0) = "Kopieren Sie und fügen Sie den Freischalt-Code."
        AR(4, 0) = "Copiar y pegar el código de desbloqueo."
        AR(5, 0) = "Copie e cole o código de desbloqueio."
        AR(6, 0) = "Скопируйте и вставьте код разблокировки."

        AR(0, 1) = "Product code:"
        AR(1, 1) = "Codice prodotto:"
        AR(2, 1) = "Code du produit :"
        AR(3, 1) = "Produkt-Code:"
        AR(4, 1) = "Código de producto:"
        AR(5, 1) = "Código do produto:"
        AR(6, 1) = "Код продукта:"

        AR(0, 2) = "Your Email:"
        AR(1, 2) = "La tua Email:"
        AR(2, 2) = "Votre Email :"
        AR(3, 2) = "Ihre e-Mail-Adresse:"
        AR(4, 2) = "Su Email:"
        AR(5, 2) = "Seu E-mail:"
        AR(6, 2) = "Ваш электронный адрес:"

        AR(0, 3) = "Unlock code:"
        AR(1, 3) = "Codice di sblocco:"
        AR(2, 3) = "Code de déverrouillage:"
        AR(3, 3) = "Freischalt-Code:"
        AR(4, 3) = "El código de desbloqueo:"
        AR(5, 3) = "Código de desbloqueio:"
        AR(6, 3) = "Код разблокировки:"

        AR(0, 4) = "Validation"
        AR(1, 4) = "Convalida"
        AR(2, 4) = "Validation"
        AR(3, 4) = "Validierung"
        AR(4, 4) = "Validación"
        AR(5, 4) = "Validação"
        AR(6, 4) = "Проверка"

        AR(0, 5) = "(MVBT01)-management of up to 100 source folders. " & vbNewLine & _
        "(MVBT02)-complete management of file extensions. " & vbNewLine & _
        "(MVBT03)-enable run command. " & vbNewLine & _
        "(MVBT04)-complete management of timers and timing. " & vbNewLine & _
        "(MVBT05)-save/load custom JOB. " & vbNewLine & _
        "(MVBT06)-enable all supported languages. " & vbNewLine & _
        "(MVBT07)-enable all options above."

        AR(1, 5) = "(MVBT01)-Gestione fino a 100 cartelle di origine." & vbNewLine & _
        "(MVBT02)-Gestione completa delle estensioni dei file." & vbNewLine & _
        "(MVBT03)-Abilitazione del comando ESEGUI." & vbNewLine & _
        "(MVBT04)-Gestione completa dei timer e dei tempi." & vbNewLine & _
        "(MVBT05)-Salva/Carica JOB personalizzato." & vbNewLine & _
        "(MVBT06)-Abilitazione di tutte le lingue supportate." & vbNewLine & _
        "(MVBT07)-Abilitazione di tutte le opzioni precedenti."

        AR(2, 5) = "(MVBT01)-gestion des dossiers sources jusqu'à 100. " & vbNewLine & _
        "(MVBT02)-gestion des extensions de fichiers complète. " & vbNewLine & _
        "(MVBT03)-enable, exécutez la commande. " & vbNewLine & _
        "(MVBT04)-gestion complète des minuteries et le calendrier. " & vbNewLine & _
        "(MVBT05)-sauvegarder/charger travail personnalisé. " & vbNewLine & _
        "(MVBT06)-activer toutes les langues. " & vbNewLine & _
        "(MVBT07)-activer toutes les options ci-dessus."

        AR(3, 5) = "(MVBT01)-Verwaltung von bis zu 100 Quellordner. " & vbNewLine & _
        "(MVBT02)-komplette Verwaltung von Dateierweiterungen. " & vbNewLine & _
        "(MVBT03)-Befehl aktivieren. " & vbNewLine & _
        "(MVBT04)-komplettes Management der Timer und Timing. " & vbNewLine & _
        "(MVBT05)-speichern/laden Brauch JOB. " & vbNewLine & _
        "(MVBT06)-alle unterstützte Sprachen zu ermöglichen. " & vbNewLine & _
        "(MVBT07)-alle oben genannten Optionen zu aktivieren."

        AR(4, 5) = "(MVBT01)-gestión de hasta 100 carpetas de origen. " & vbNewLine & _
        "(MVBT02)-gestión de extensiones de archivo completa. " & vbNewLine & _
        "(MVBT03)-activar ejecutar comando. " & vbNewLine & _
        "(MVBT04)-gestión de contadores de tiempo y la sincronización completa. " & vbNewLine & _
        "(MVBT05)-cargar/guardar el trabajo personalizado. " & vbNewLine & _
        "(MVBT06)-permitir a todos los idiomas. " & vbNewLine & _
        "(MVBT07)-activar todas las opciones de arriba."

        AR(5, 5) = "(MVBT01)-Gestão até 100 pastas de fonte." & vbNewLine & _
        "(MVBT02) Full -Gestão de extensões de arquivo." & vbNewLine & _
        "(MVBT03) -Abilitazione o comando RUN." & vbNewLine & _
        "(MVBT04) -Gestão temporizadores completos e timing." & vbNewLine & _
        "Trabalho personalizado (MVBT05) Save / Load." & vbNewLine & _
        "(MVBT06) -Abilitazione de todos os idiomas suportados." & vbNewLine & _
        "(MVBT07) -Abilitazione de todas as opções acima."

        AR(6, 5) = "(MVBT01) -Управление до 100 исходных папок." & vbNewLine & _
        "(MVBT02) Полный -Управление расширений файлов." & vbNewLine & _
        "(MVBT03) -Abilitazione команду RUN." & vbNewLine & _
        "(MVBT04) -Управление полные таймеры и сроки." & vbNewLine & _
        "(MVBT05) Сохранение / загрузка пользовательского задания." & vbNewLine & _
        "(MVBT06) -Abilitazione всех поддерживаемых языков." & vbNewLine & _
        "(MVBT07) -Abilitazione всех представленных выше опций."

        ' Form1.OPZ_Linguaggio picks the row, so it must be between 0 and 6; any other value
        ' throws.
        Label1.Text = AR(Form1.OPZ_Linguaggio, 0)
        Label3.Text = AR(Form1.OPZ_Linguaggio, 1)
        Label2.Text = AR(Form1.OPZ_Linguaggio, 2)
        Label4.Text = AR(Form1.OPZ_Linguaggio, 3)
        Button1.Text = AR(Form1.OPZ_Linguaggio, 4)
        Label5.Text = AR(Form1.OPZ_Linguaggio, 5)

        'GENERA ID-CODICE AUTOMATICAMENTE
        TextBox2.Text = ZallaTia.ZallaTia_CODICE_GET_SERIAL_UUID(1, False)

        ' With no unlock code stored, only PictureBox1 is shown. Otherwise all three pictures keep
        ' their design-time visibility.
        If Form1.UNLOCK_CODE = "Free_Edition" Then

            PictureBox3.Visible = False
            PictureBox2.Visible = False
            PictureBox1.Visible = True

        End If
    End Sub

    Private Sub Label14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.Click

        ' Single-column table with the same row order by language as in Load.
        Dim AR As Object(,) = New Object(6, 0) {}

        AR(0, 0) = "The page will open in your browser."
        AR(1, 0) = "La pagina verrà aperta nel tuo browser."
        AR(2, 0) = "La page s’ouvrira dans votre navigateur."
        AR(3, 0) = "Die Seite wird im Browser geöffnet."
        AR(4, 0) = "La página se abrirá en su navegador."
        AR(5, 0) = "A página será aberta em seu navegador."
        AR(6, 0) = "Страница откроется в браузере."

        Dim Do_Dialog = AR(Form1.OPZ_Linguaggio, 0)

        ' The caption reuses the message text with any colons removed. Nothing happens unless the
        ' user presses OK.
        If MsgBox(Do_Dialog, MsgBoxStyle.OkCancel, Do_Dialog.Replace(":", "")) = MsgBoxResult.Ok Then
            Try
                ' The dialog is TopMost, so it is closed before the browser opens.
                Me.Close()
                ' Process.Start with an address opens it in the default browser.
                System.Diagnostics.Process.Start("http://author-site.example/free-edition-page/")
                Me.WindowState = FormWindowState.Minimized
            Catch ex As Exception
                ' Any failure is shown with the full exception text instead of being passed on.
                MsgBox(ex.ToString)
            End Try
        End If

    End Sub
End Class
