' Form handlers that let the user pick the interface language, build the job's list of source
' folders and its single destination folder, open either folder in the shell, and choose between
' all files or a custom extension list. A source pick goes through CONTROLLA_CARTELLE_ORIGINE,
' which tests existence, the folder limit, duplicates, nesting and clashes with the destination in
' that order and returns a code where 0 means accepted. The add handler then appends the folder to
' Dir_START and rebuilds JOB_Cartelle_di_Origine from it. A destination can be picked only once at
' least one source is listed, and it is refused when it equals or nests with any source. Each add
' and remove handler keeps Dir_START and Dir_DEST on screen in step with the JOB_ fields they
' feed. Every refusal is written through SCRIVI_NEL_MONITOR and is also shown in a message box
' only when OPZ_Mostra_MSG = 1.
Imports System.IO
Imports System.Management
Imports System.Security.Permissions
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Opzioni"

    ''' <summary>
    ''' Each language item hands one ZallaTia_LINGUA member to LOAD_OPZIONI_LINGUA, and the seven
    ''' handlers differ only in that member.
    ''' </summary>
    Private Sub ItalianoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN_OPZ_LNG_Italiano.Click
        LOAD_OPZIONI_LINGUA(ZallaTia.ZallaTia_LINGUA.ITA)
    End Sub

    Private Sub IngleseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN_OPZ_LNG_Inglese.Click
        LOAD_OPZIONI_LINGUA(ZallaTia.ZallaTia_LINGUA.ENG)
    End Sub

    Private Sub FranceseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN_OPZ_LNG_Francese.Click
        LOAD_OPZIONI_LINGUA(ZallaTia.ZallaTia_LINGUA.FRA)
    End Sub

    Private Sub TedescoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN_OPZ_LNG_Tedesco.Click
        LOAD_OPZIONI_LINGUA(ZallaTia.ZallaTia_LINGUA.DEU)
    End Sub

    Private Sub SpagnoloToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN_OPZ_LNG_Spagnolo.Click
        LOAD_OPZIONI_LINGUA(ZallaTia.ZallaTia_LINGUA.ESP)
    End Sub

    Private Sub PortogheseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN_OPZ_LNG_Portoghese.Click
        LOAD_OPZIONI_LINGUA(ZallaTia.ZallaTia_LINGUA.POR)
    End Sub

    Private Sub RussoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MN_OPZ_LNG_Russo.Click
        LOAD_OPZIONI_LINGUA(ZallaTia.ZallaTia_LINGUA.RUS)
    End Sub

#End Region

#Region "Gestione Job"

#Region "Selezione delle cartelle di origine e destinazione"

    ''' <summary>
    ''' True when Cartella is Radice or lies inside it, by whole folder names and ignoring case. An
    ''' empty Cartella lies inside nothing.
    ''' </summary>
    Private Function DENTRO_CARTELLA(ByVal Cartella As String, ByVal Radice As String) As Boolean
        ' Both paths get exactly one trailing separator before the prefix test, so "C:\A\" and
        ' "C:\A" compare as the same folder. Example: Radice "C:\" trims to "C:" and becomes
        ' "C:\", so every path on that drive lies inside it.
        Dim s As Char = Path.DirectorySeparatorChar
        ' In VB a Nothing string equals "", so Cartella = Nothing also returns False. Radice is
        ' not checked, and TrimEnd on a Nothing Radice would throw.
        Return Cartella <> "" AndAlso (Cartella.TrimEnd(s) & s).StartsWith(Radice.TrimEnd(s) & s, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Validates a folder the user wants to add as a source against the current Dir_START list and
    ''' the Dir_DEST text. It returns 0 to accept or a refusal code: 1 missing, 2 over the folder
    ''' limit, 3 already listed, 4 nested with a listed folder, 5 same as the destination, 6
    ''' destination inside it. The checks stop at the first failure. The function changes no list or
    ''' job field; BTN_add_source_Click does that when it gets 0.
    ''' </summary>
    Private Function CONTROLLA_CARTELLE_ORIGINE(ByVal Cartella As String) As Byte
        Dim i As Integer = 0
        ' Rows are languages, indexed by OPZ_Linguaggio: 0 English, 1 Italian, 2 French, 3 German,
        ' 4 Spanish, 5 Portuguese, 6 Russian. OPZ_Linguaggio must therefore stay in 0 to 6.
        ' Columns are messages, filled from 1 upward. Return codes map to columns as 1 to 1, 2 to
        ' 4, 3 to 3, 4 to 5, 5 to 6 and 6 to 9.
        Dim DIRMSG(0 To 6, 0 To 9) As String
        ' Here i only counts table columns; the loops below reuse it as the list index.
        i = 1
        DIRMSG(0, i) = "The selected folder does not exist"
        DIRMSG(1, i) = "La cartella selezionata non esiste"
        DIRMSG(2, i) = "Le dossier sélectionné ne existe pas"
        DIRMSG(3, i) = "Der gewählte Ordner ist nicht vorhanden"
        DIRMSG(4, i) = "No existe la carpeta seleccionada"
        DIRMSG(5, i) = "A pasta selecionada não existe"
        DIRMSG(6, i) = "Выбранная папка не существует"
        i = i + 1
        DIRMSG(0, i) = "No folder selected"
        DIRMSG(1, i) = "Nessuna cartella selezionata"
        DIRMSG(2, i) = "Aucun dossier sélectionné"
        DIRMSG(3, i) = "Kein Ordner ausgewählt"
        DIRMSG(4, i) = "Sin carpeta seleccionada"
        DIRMSG(5, i) = "Nenhuma pasta selecionada"
        DIRMSG(6, i) = "Нет папка не выбраны"
        i = i + 1
        DIRMSG(0, i) = "Existing folder in the list"
        DIRMSG(1, i) = "Cartella già presente in lista"
        DIRMSG(2, i) = "Existante dossier dans la liste"
        DIRMSG(3, i) = "Vorhandenen Ordner in der Liste"
        DIRMSG(4, i) = "Carpeta existente en la lista"
        DIRMSG(5, i) = "Existente pasta na lista"
        DIRMSG(6, i) = "Существующие папку в списке"
        i = i + 1
        DIRMSG(0, i) = "With this version you can choose a maximum of two folders. Performs the upgrade MVBT01 for use up to 100 folders."
        DIRMSG(1, i) = "Con questa versione puoi scegliere al massimo due cartelle. Effettua il poteziamento MVBT01 per usare fino a 100 cartelle."
        DIRMSG(2, i) = "Avec cette version, vous pouvez choisir un maximum de deux dossiers. Effectue la mise à niveau MVBT01 pour une utilisation jusqu'à 100 dossiers."
        DIRMSG(3, i) = "Mit dieser Version können Sie maximal zwei Ordner zu wählen. Führt das Upgrade MVBT01 für den Einsatz bis zu 100 Ordner."
        DIRMSG(4, i) = "Con esta versión se puede elegir un máximo de dos carpetas. Realiza la actualización MVBT01 para uso hasta 100 carpetas."
        DIRMSG(5, i) = "Com esta versão, você pode escolher um máximo de duas pastas. Executa a atualização MVBT01 para usar em até 100 pastas."
        DIRMSG(6, i) = "В этой версии вы можете выбрать максимум двух папок. Выполняет обновление MVBT01 для использования до 100 папок. "
        i = i + 1
        DIRMSG(0, i) = "The folder is a subfolder, or vice versa"
        DIRMSG(1, i) = "La cartella è una sottocartella o viceversa"
        DIRMSG(2, i) = "Le dossier est un sous-dossier, ou vice versa"
        DIRMSG(3, i) = "Der Ordner ist ein Unterordner, oder umgekehrt"
        DIRMSG(4, i) = "La carpeta es una subcarpeta, o viceversa"
        DIRMSG(5, i) = "A pasta é uma subpasta, ou vice-versa"
        DIRMSG(6, i) = "Папка является вложенной, или наоборот"
        i = i + 1
        DIRMSG(0, i) = "The source folder is the same as the destination folder"
        DIRMSG(1, i) = "La cartella di origine è uguale alla cartella di destinazione"
        DIRMSG(2, i) = "Le dossier source est le même que le dossier de destination"
        DIRMSG(3, i) = "Quellordner koinzident mit den Zielordner"
        DIRMSG(4, i) = "La carpeta de origen es la misma que la carpeta de destino"
        DIRMSG(5, i) = "A pasta de origem é o mesmo que a pasta de destino"
        DIRMSG(6, i) = "Источник папка совпадает с целевой папке"
        i = i + 1
        DIRMSG(0, i) = "A source folder is added"
        DIRMSG(1, i) = "Una cartella di origine è stata aggiunta"
        DIRMSG(2, i) = "Un dossier source est ajouté"
        DIRMSG(3, i) = "Ein Quellordner hinzugefügt wird"
        DIRMSG(4, i) = "Se añade una carpeta de origen"
        DIRMSG(5, i) = "A pasta de origem é adicionado"
        DIRMSG(6, i) = "Папка источник добавили"
        i = i + 1
        DIRMSG(0, i) = "You must enter at least valid path. Default: Desktop directory."
        DIRMSG(1, i) = "Occorre inserire almeno percorso valido. Default: directory Desktop."
        DIRMSG(2, i) = "Vous devez entrer au moins chemin d'accès valide. Par défaut: répertoire Desktop."
        DIRMSG(3, i) = "Sie müssen mindestens gültigen Pfad eingeben. Standard: Desktop-Verzeichnis."
        DIRMSG(4, i) = "Você deve digitar pelo menos caminho válido. Padrão: diretório Desktop."
        DIRMSG(5, i) = "Você deve digitar pelo menos caminho válido. Padrão: diretório Desktop."
        DIRMSG(6, i) = "Вы должны ввести хотя бы правильный путь. По умолчанию: Настольный справочник."
        i = i + 1
        DIRMSG(0, i) = "The destination folder is contained in the source folder"
        DIRMSG(1, i) = "La cartella di destinazione è contenuta nella cartella di origine"
        DIRMSG(2, i) = "Le dossier de destination se trouve dans le dossier source"
        DIRMSG(3, i) = "Der Zielordner wird im Quellordner enthalten"
        DIRMSG(4, i) = "La carpeta de destino está contenido en la carpeta de origen"
        DIRMSG(5, i) = "A pasta de destino está contido na pasta de origem"
        DIRMSG(6, i) = "Папка назначения содержится в исходной папки"
        'Il valore restituito è 0 quindi il job è ok, altrimenti viene ORIGINE_errata=1
        'se la cartella non esiste, oppure  ORIGINE_errata=2 se è stata superata la barriera delle 2 cartelle sorgente massime
        'Controllo se la cartella selezionata esiste oppure no
        If Not IO.Directory.Exists(Cartella) Then
            ' The box shows the path first, then a line break, then the message; the monitor gets
            ' the message and the path as separate arguments.
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(Cartella + " : " + vbLf + vbCr + DIRMSG(OPZ_Linguaggio, 1) + ".", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            'Scrivo nel monitor
            SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 1), Cartella)
            'Do a return to the user who has made a mistake
            Return 1
        ElseIf Dir_START.Items.Count > SBLOCCO_Directories Then
            ' The limit test counts the folders already listed, before this one is added. Example:
            ' with SBLOCCO_Directories = 1, counts 0 and 1 pass and the list reaches 2; at count 2
            ' the test 2 > 1 refuses with code 2. The list therefore holds at most
            ' SBLOCCO_Directories + 1 folders.
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(Cartella + " : " + vbLf + vbCr + DIRMSG(OPZ_Linguaggio, 4) + ".", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            'Scrivo nel monitor
            SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 4), Cartella)
            'Do a return to the user who has made a mistake
            Return 2
        Else
            'Controllo se la nuova cartella selezionata esiste già nel job
            For i = 0 To Dir_START.Items.Count - 1
                ' This is a plain = match and runs before the nesting test, so a repeated pick
                ' gets code 3 rather than code 4. A path that differs only by a trailing separator
                ' is not equal here. Only the nesting test catches it, and that test runs only
                ' when OPZ_Sotto_Cartelle = 1.
                If Cartella = Dir_START.Items(i) Then
                    If OPZ_Mostra_MSG = 1 Then MessageBox.Show(Cartella + " : " + vbLf + vbCr + DIRMSG(OPZ_Linguaggio, 3) + ".", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    'Scrivo nel monitor
                    SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 3), Cartella)
                    'Do a return to the user who has made a mistake
                    Return 3
                End If
            Next
            'Check se la cartella selezionata è una sotto cartella di una esistente in lista e viceversa
            If OPZ_Sotto_Cartelle = 1 Then
                'Controllo se la cartella appartiene allo stesso ceppo di un'altra
                For i = 0 To Dir_START.Items.Count - 1
                    ' Either path inside the other, by whole folder names and ignoring case.
                    ' Example: "C:\A\B" lies inside "C:\A", "C:\AB" does not. The test runs only
                    ' when OPZ_Sotto_Cartelle = 1.
                    If DENTRO_CARTELLA(Cartella, Dir_START.Items(i).ToString) Or DENTRO_CARTELLA(Dir_START.Items(i).ToString, Cartella) Then
                        ' Unlike the other refusals, this box also names the listed folder that
                        ' clashes, which is the first one found in list order.
                        If OPZ_Mostra_MSG = 1 Then MessageBox.Show(Cartella + " : " + vbLf + vbCr + DIRMSG(OPZ_Linguaggio, 5) + ": " + Dir_START.Items(i).ToString, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        'Scrivo nel monitor
                        SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 5), Cartella)
                        'Do a return to the user who has made a mistake
                        Return 4
                    End If
                Next
            End If
            'Controllo se la cartella selezionata è la stessa di quella di destinazione
            If Cartella = Dir_DEST.Text Then
                ' A plain = match against the destination text runs first, so equal paths get code
                ' 5 and never reach the DENTRO_CARTELLA test, which would also hold for them.
                If OPZ_Mostra_MSG = 1 Then MessageBox.Show(Cartella + " : " + vbLf + vbCr + DIRMSG(OPZ_Linguaggio, 6) + ".", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                'Scrivo nel monitor
                SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 6), Cartella)
                'Do a return to the user who has made a mistake
                Return 5
                'Controllo se la nuova cartella selezionata contiene la cartella di destinazione
            Else
                ' myint only carries the DENTRO_CARTELLA result to the test below. Only the
                ' destination inside the new source is refused; a new source lying inside the
                ' destination is not tested here and passes.
                Dim myint As Integer = 0
                ' Non-zero when the destination lies inside the new source. Example: destination
                ' "C:\DATA\OUT" and source "C:\DATA" gives 1 and returns 6, "C:\DATABASE" does
                ' not. With no destination chosen, Dir_DEST.Text is empty and the source is
                ' accepted.
                If DENTRO_CARTELLA(Dir_DEST.Text, Cartella) Then myint = 1
                ' Every pick that reaches this branch writes this monitor line with both paths
                ' upper-cased, whether it is accepted or not, before any code 6 message.
                SCRIVI_NEL_MONITOR(Cartella.ToUpper, Dir_DEST.Text.ToUpper)
                If myint <> 0 Then
                    If OPZ_Mostra_MSG = 1 Then MessageBox.Show(Cartella + " : " + vbLf + vbCr + DIRMSG(OPZ_Linguaggio, 9) + ".", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    'Scrivo nel monitor
                    SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 9), Cartella)
                    'Do a return to the user who has made a mistake
                    Return 6
                End If
            End If

        End If
        ' This line is reached only when no check failed. For example, with an empty list and no
        ' destination, any existing folder returns 0 while the limit allows it.
        Return 0
    End Function

    ''' <summary>
    ''' Lets the user pick one folder and validates it with CONTROLLA_CARTELLE_ORIGINE. On 0 it
    ''' appends the folder to Dir_START and rebuilds JOB_Cartelle_di_Origine. A refused pick adds
    ''' nothing and nothing more is shown here, since the check already reported it; only a
    ''' cancelled dialog is reported by this handler.
    ''' </summary>
    Private Sub BTN_add_source_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_add_source.Click
        ' The click sound plays only when Donkey_for_Sound_at_Start is True, as in every button
        ' handler in this file.
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        Dim DIRMSG(0 To 6, 0 To 1) As String
        Dim i As Integer = 0
        Dim ANR As Byte
        i = 0
        DIRMSG(0, i) = "Select source folders:"
        DIRMSG(1, i) = "Seleziona cartelle di origine:"
        DIRMSG(2, i) = "Sélectionnez les dossiers de source:"
        DIRMSG(3, i) = "Wählen Sie die Quellordner:"
        DIRMSG(4, i) = "Seleccione las carpetas de fuentes:"
        DIRMSG(5, i) = "Selecione pastas de origem:"
        DIRMSG(6, i) = "Выберите исходные папки:"
        i = i + 1
        DIRMSG(0, i) = "No folder added"
        DIRMSG(1, i) = "Nessuna cartella aggiunta"
        DIRMSG(2, i) = "Aucun dossier ajouté"
        DIRMSG(3, i) = "Kein Ordner hinzugefügt"
        DIRMSG(4, i) = "No hay ninguna carpeta añadió"
        DIRMSG(5, i) = "Nenhuma pasta adicionada"
        DIRMSG(6, i) = "Папка не добавил"
        FolderBrowserDialog1.Description = DIRMSG(OPZ_Linguaggio, 0)

        ' The dialog is rooted at the Desktop, and its prompt comes from column 0 of the table in
        ' the current language.
        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            Dim mystring As String = FolderBrowserDialog1.SelectedPath
            ' Any code other than 0 leaves Dir_START and JOB_Cartelle_di_Origine untouched.
            ANR = CONTROLLA_CARTELLE_ORIGINE(mystring)
            If ANR = 0 Then
                'Va aggiunto a Dir_START il valore di mystring
                Dir_START.Text = mystring
                Dir_START.Items.Add(mystring)
                ' Selecting the new last item makes the control show the folder just added.
                Dir_START.SelectedIndex = Dir_START.Items.Count - 1
                'Questo deve diventare un array di ORIGINE
                ReDim JOB_Cartelle_di_Origine(0 To Dir_START.Items.Count - 1)
                For i = 0 To Dir_START.Items.Count - 1
                    JOB_Cartelle_di_Origine(i) = Dir_START.Items(i)
                Next
                SUONA_WAV(14)
            End If
        Else
            ' On the cancel path the handler reports that no folder was added and leaves by Exit
            ' Sub. The SelectedPath reset below therefore runs only after an OK.
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(DIRMSG(OPZ_Linguaggio, 1) + ".", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 1), "")
            Exit Sub
        End If
        ' With SelectedPath empty, the next dialog starts from RootFolder instead of the last
        ' pick.
        FolderBrowserDialog1.SelectedPath = ""

    End Sub

    ''' <summary>
    ''' Sets the single destination folder, but only when at least one source is listed. It refuses
    ''' a pick that does not exist, equals a listed source or nests with one either way. Only a pick
    ''' that passes every check updates Dir_DEST and JOB_Cartella_di_Destinazione together.
    ''' </summary>
    Private Sub BTN_add_destination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_add_destination.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        ' Columns: 0 prompt, 1 missing, 2 cancelled, 3 nested, 4 same as a source, 5 no source
        ' listed, 6 inserted.
        Dim DIRMSG(0 To 6, 0 To 6) As String
        Dim i As Integer = 0
        i = 0
        DIRMSG(0, i) = "Select destination folders:"
        DIRMSG(1, i) = "Seleziona cartella di destinatione:"
        DIRMSG(2, i) = "Sélectionnez les dossiers de destination:"
        DIRMSG(3, i) = "Wählen Sie die Zielordner:"
        DIRMSG(4, i) = "Seleccione las carpetas de destino:"
        DIRMSG(5, i) = "Selecione pastas de destino:"
        DIRMSG(6, i) = "Выберите папку назначения:"
        i = i + 1
        DIRMSG(0, i) = "The selected folder does not exist"
        DIRMSG(1, i) = "La cartella selezionata non esiste"
        DIRMSG(2, i) = "Le dossier sélectionné ne existe pas"
        DIRMSG(3, i) = "Der gewählte Ordner ist nicht vorhanden"
        DIRMSG(4, i) = "No existe la carpeta seleccionada"
        DIRMSG(5, i) = "A pasta selecionada não existe"
        DIRMSG(6, i) = "Выбранная папка не существует"
        i = i + 1
        DIRMSG(0, i) = "No folder selected"
        DIRMSG(1, i) = "Nessuna cartella selezionata"
        DIRMSG(2, i) = "Aucun dossier sélectionné"
        DIRMSG(3, i) = "Kein Ordner ausgewählt"
        DIRMSG(4, i) = "Sin carpeta seleccionada"
        DIRMSG(5, i) = "Nenhuma pasta selecionada"
        DIRMSG(6, i) = "Нет папка не выбраны"
        i = i + 1
        DIRMSG(0, i) = "The folder is a subfolder, or vice versa"
        DIRMSG(1, i) = "La cartella è una sottocartella o viceversa"
        DIRMSG(2, i) = "Le dossier est un sous-dossier, ou vice versa"
        DIRMSG(3, i) = "Der Ordner ist ein Unterordner, oder umgekehrt"
        DIRMSG(4, i) = "La carpeta es una subcarpeta, o viceversa"
        DIRMSG(5, i) = "A pasta é uma subpasta, ou vice-versa"
        DIRMSG(6, i) = "Папка является вложенной, или наоборот"
        i = i + 1
        DIRMSG(0, i) = "The source folder is the same as the destination folder"
        DIRMSG(1, i) = "La cartella di origine è uguale alla cartella di destinazione"
        DIRMSG(2, i) = "Le dossier source est le même que le dossier de destination"
        DIRMSG(3, i) = "Quellordner koinzident mit den Zielordner"
        DIRMSG(4, i) = "La carpeta de origen es la misma que la carpeta de destino"
        DIRMSG(5, i) = "A pasta de origem é o mesmo que a pasta de destino"
        DIRMSG(6, i) = "Источник папка совпадает с целевой папке"
        i = i + 1
        DIRMSG(0, i) = "No source folder selected"
        DIRMSG(1, i) = "Nessuna cartella di origine selezionata"
        DIRMSG(2, i) = "Aucun dossier source sélectionné"
        DIRMSG(3, i) = "Kein quellordner ausgewählt"
        DIRMSG(4, i) = "Sin carpeta de origen seleccionada"
        DIRMSG(5, i) = "Nenhuma pasta de origem selecionada"
        DIRMSG(6, i) = "Нет исходная папка не выбраны"
        i = i + 1
        DIRMSG(0, i) = "The destination folder has been inserted"
        DIRMSG(1, i) = "La cartella di destinazione è stata inserita"
        DIRMSG(2, i) = "Le dossier de destination a été inséré"
        DIRMSG(3, i) = "Der Zielordner eingefügt wurde"
        DIRMSG(4, i) = "Foi inserida a pasta de destino"
        DIRMSG(5, i) = "A pasta de origem é adicionado"
        DIRMSG(6, i) = "Папка назначения был вставлен"
        ' Set to the folder shown before the dialog opens, so a refused pick keeps the job and the
        ' label on the same folder. In this handler only a passing pick changes it.
        JOB_Cartella_di_Destinazione = Dir_DEST.Text
        FolderBrowserDialog1.Description = DIRMSG(OPZ_Linguaggio, 0)
        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
        ' With an empty source list the dialog never opens, and the user gets the no-source
        ' message from column 5 instead.
        If Dir_START.Items.Count > 0 Then
            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
                Dim myString As String = FolderBrowserDialog1.SelectedPath

                'Controllo se la cartella di destinazione esiste
                If Not IO.Directory.Exists(myString) Then
                    ' A folder that no longer exists is refused before any comparison with the
                    ' sources.
                    If OPZ_Mostra_MSG = 1 Then MessageBox.Show(myString + " : " + vbLf + vbCr + DIRMSG(OPZ_Linguaggio, 1) + ".", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    'Scrivo nel monitor
                    SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 1), myString)
                    Exit Sub
                Else

                    'L'utente non può selezionare una cartella che esiste già in lista
                    For i = 0 To Dir_START.Items.Count - 1
                        ' Equality with a listed source is tested before nesting, so it gets the
                        ' column 4 message even though an equal path would also pass
                        ' DENTRO_CARTELLA.
                        If Dir_START.Items(i) = myString Then
                            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(myString + " : " + vbLf + vbCr + DIRMSG(OPZ_Linguaggio, 4) + ".", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 4), myString)
                            Exit Sub
                        End If
                    Next
                    'Controllo se la nuova cartella selezionata è una sotto cartella di una delle due e viceversa
                    ' Control if the selected folder is a subfolder of one of two and vice versa

                    For i = 0 To Dir_START.Items.Count - 1
                        ' This nesting test runs whatever OPZ_Sotto_Cartelle holds, unlike the
                        ' source check. Example: with source C:\A, a pick of C:\A\OUT or of C:\ is
                        ' refused, while C:\AB is accepted.
                        If DENTRO_CARTELLA(myString, Dir_START.Items(i).ToString) Or DENTRO_CARTELLA(Dir_START.Items(i).ToString, myString) Then
                            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(myString + " : " + vbLf + vbCr + DIRMSG(OPZ_Linguaggio, 3) + ": " + Dir_START.Items(i).ToString, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 3), myString)
                            Exit Sub
                        End If
                    Next
                    ' The label and the job field change together here, and only after every check
                    ' has passed.
                    Dir_DEST.Text = myString
                    SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 6), myString)
                    JOB_Cartella_di_Destinazione = myString
                    If Donkey_for_Sound_at_Start = True Then SUONA_WAV(14)
                End If
            Else
                ' Cancelled dialog: after the no-folder message the job field is set to the label
                ' text, so it matches what is shown.
                If OPZ_Mostra_MSG = 1 Then MessageBox.Show(DIRMSG(OPZ_Linguaggio, 2) + ".", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 2), "")

                JOB_Cartella_di_Destinazione = Dir_DEST.Text
                Exit Sub
            End If
        Else
            ' With no source listed yet, the job field keeps the label value it was given before
            ' this branch.
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(DIRMSG(OPZ_Linguaggio, 5) + ".", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 5), "")
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation whatever OPZ_Mostra_MSG holds; after a Yes it drops every source and
    ''' leaves the destination as it is.
    ''' </summary>
    Private Sub BTN_remove_source_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_remove_source.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        Dim DIRMSG(0 To 6, 0 To 0) As String
        Dim i As Integer = 0
        i = 0
        DIRMSG(0, i) = "Remove all source folders?"
        DIRMSG(1, i) = "Rimuovere tutte le cartelle di origine?"
        DIRMSG(2, i) = "Enlever tous les dossiers source?"
        DIRMSG(3, i) = "Alle Quellordner entfernen?"
        DIRMSG(4, i) = "Eliminar todas las carpetas de origen?"
        DIRMSG(5, i) = "Remova todas as pastas de origem?"
        DIRMSG(6, i) = "Удалить все исходные папки?"
        If MessageBox.Show(DIRMSG(OPZ_Linguaggio, 0), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The array becomes one element holding Nothing, not an empty array, while Dir_START
            ' ends with no items.
            ReDim JOB_Cartelle_di_Origine(0 To 0)
            Dir_START.Items.Clear()
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(14)
        End If

    End Sub

    ''' <summary>
    ''' After a Yes, clears the destination in both the job field and Dir_DEST, while the sources
    ''' stay listed.
    ''' </summary>
    Private Sub BTN_remove_destination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_remove_destination.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        Dim DIRMSG(0 To 6, 0 To 0) As String
        Dim i As Integer = 0
        i = 0
        DIRMSG(0, i) = "Remove destination folder?"
        DIRMSG(1, i) = "Rimuovere cartella di destinazione?"
        DIRMSG(2, i) = "Enlever le dossier de destination?"
        DIRMSG(3, i) = "Entfernen Sie den Zielordner?"
        DIRMSG(4, i) = "Eliminar carpeta de destino?"
        DIRMSG(5, i) = "Remover pasta de destino?"
        DIRMSG(6, i) = "Удалить папку?"
        If MessageBox.Show(DIRMSG(OPZ_Linguaggio, 0), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            JOB_Cartella_di_Destinazione = ""
            Dir_DEST.Text = ""
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        End If
    End Sub

#End Region

#Region "User open directries in folder"

    ''' <summary>
    ''' Opens the folder named by the Dir_START text through the shell with Process.Start. The
    ''' monitor line is written only after Start returns. Any exception, for example from an empty
    ''' text, is shown when OPZ_Mostra_MSG = 1 and logged.
    ''' </summary>
    Private Sub BTN_OpenSourceFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OpenSourceFolder.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        'Call the explorer foldeer if is possible
        Dim DIRMSG(0 To 6, 0 To 0) As String
        Dim i As Integer = 0
        i = 0
        DIRMSG(0, i) = "The user opened the folder"
        DIRMSG(1, i) = "L'utente ha aperto la cartella"
        DIRMSG(2, i) = "L'utilisateur a ouvert le dossier"
        DIRMSG(3, i) = "Der Benutzer öffnete den Ordner"
        DIRMSG(4, i) = "El usuario abrió la carpeta"
        DIRMSG(5, i) = "O usuário abriu a pasta"
        DIRMSG(6, i) = "Пользователь откроет папку:"
        Try
            System.Diagnostics.Process.Start(Dir_START.Text)
            SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 0), Dir_START.Text)
        Catch ex As Exception
            ' TargetSite names the method that threw; it goes to the monitor as the title, with
            ' ex.Message as the detail.
            Dim MsgTitle As String = ex.TargetSite.ToString
            Dim MsgString As String = ex.Message
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(MsgString, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            SCRIVI_NEL_MONITOR(MsgTitle, MsgString)
        End Try

    End Sub

    ''' <summary>
    ''' Works like BTN_OpenSourceFolder_Click but uses the Dir_DEST text, which stays empty until a
    ''' destination is picked and again after BTN_remove_destination_Click.
    ''' </summary>
    Private Sub BTN_OpenDestinationFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OpenDestinationFolder.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        Dim DIRMSG(0 To 6, 0 To 0) As String
        Dim i As Integer = 0
        i = 0
        DIRMSG(0, i) = "The user opened the folder"
        DIRMSG(1, i) = "L'utente ha aperto la cartella"
        DIRMSG(2, i) = "L'utilisateur a ouvert le dossier"
        DIRMSG(3, i) = "Der Benutzer öffnete den Ordner"
        DIRMSG(4, i) = "El usuario abrió la carpeta"
        DIRMSG(5, i) = "O usuário abriu a pasta"
        DIRMSG(6, i) = "Пользователь откроет папку:"
        Try
            System.Diagnostics.Process.Start(Dir_DEST.Text)
            SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 0), Dir_DEST.Text)
        Catch ex As Exception
            Dim MsgTitle As String = ex.TargetSite.ToString
            Dim MsgString As String = ex.Message
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(MsgString, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            SCRIVI_NEL_MONITOR(MsgTitle, MsgString)
        End Try

    End Sub

#End Region


#Region "Filter on file"

    ''' <summary>
    ''' Fires both when SF_all is checked and when it is unchecked. Checking it hides TextBox1,
    ''' disables Panel6, and gives the job the mode value "2" with the pattern "*.*". Unchecking
    ''' only plays the radio sound and shows TextBox1 again; SF_custom decides whether the box is
    ''' editable.
    ''' </summary>
    Private Sub SF_all_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF_all.CheckedChanged
        Dim DIRMSG(0 To 6, 0 To 0) As String
        Dim i As Integer = 0
        i = 0
        DIRMSG(0, i) = "All file extensions"
        DIRMSG(1, i) = "Tutte le estensioni dei file"
        DIRMSG(2, i) = "Toutes les extensions de fichier"
        DIRMSG(3, i) = "Alle Dateierweiterungen"
        DIRMSG(4, i) = "Todas las extensiones de archivo"
        DIRMSG(5, i) = "Todas as extensões de arquivo"
        DIRMSG(6, i) = "Все расширения"
        If SF_all.Checked = False Then
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_RadioButton)
            TextBox1.Visible = True
        Else
            TextBox1.Visible = False
            Panel6.Enabled = False
            JOB_Modalita_Estensioni = "2"
            JOB_Estensioni_Personalizzate = "*.*"
            ' When Donkey_Boolean is False the monitor line is skipped, and the next line sets it
            ' True. So exactly one checked event goes unlogged each time the flag is False, and
            ' later checks are logged.
            If Donkey_Boolean = True Then SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 0), JOB_Estensioni_Personalizzate)
            Donkey_Boolean = True
        End If
    End Sub

    ''' <summary>
    ''' Fires on both check and uncheck of SF_custom. Checking it disables Panel6, enables TextBox1,
    ''' shows Button2 and Button12, and sets the mode value "4". Unchecking disables TextBox1, hides
    ''' both buttons and plays the radio sound.
    ''' </summary>
    Private Sub SF_custom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SF_custom.CheckedChanged
        Dim DIRMSG(0 To 6, 0 To 2) As String
        Dim i As Integer = 0
        i = 0
        DIRMSG(0, i) = "Customized list file extensions"
        DIRMSG(1, i) = "Lista personalizzata estensioni dei file"
        DIRMSG(2, i) = "Liste personnalisée extensions de fichier"
        DIRMSG(3, i) = "Benutzerdefinierte Dateierweiterungen"
        DIRMSG(4, i) = "Lista personalizada extensiones de archivo"
        DIRMSG(5, i) = "Lista personalizada extensões de arquivo"
        DIRMSG(6, i) = "Индивидуальные список расширений файлов"
        i = i + 1
        DIRMSG(0, i) = "Information"
        DIRMSG(1, i) = "Informazione"
        DIRMSG(2, i) = "Information"
        DIRMSG(3, i) = "Informationen"
        DIRMSG(4, i) = "Información"
        DIRMSG(5, i) = "Informações"
        DIRMSG(6, i) = "Информация"
        i = i + 1
        DIRMSG(0, i) = "If you do not set no extension, no filter is applied. (*.*)"
        DIRMSG(1, i) = "Se non viene impostata nessuna estensione, non viene applicato nessun filtro. (*.*)"
        DIRMSG(2, i) = "Si vous ne définissez pas sans extension, aucun filtre n’est appliqué. (*.*)"
        DIRMSG(3, i) = "Wenn Sie keine Verlängerung nicht festlegen, wird kein Filter angewendet. (*.*)"
        DIRMSG(4, i) = "Si no se define ninguna extensión, no se aplica ningún filtro. (*.*)"
        DIRMSG(5, i) = "Se você não definir nenhuma extensão, nenhum filtro é aplicado. (*.*)"
        DIRMSG(6, i) = "Если не задано ни одно из расширений, фильтр не применяется. (*.*)"
        ' This information box is gated by Donkey_for_Sound_at_Start, not by OPZ_Mostra_MSG, and
        ' appears only on a check, before any control changes.
        If Donkey_for_Sound_at_Start = True And SF_custom.Checked = True Then MessageBox.Show(DIRMSG(OPZ_Linguaggio, 2), DIRMSG(OPZ_Linguaggio, 1), MessageBoxButtons.OK, MessageBoxIcon.Information)
        If SF_custom.Checked = False Then
            TextBox1.Enabled = False
            Button2.Visible = False
            Button12.Visible = False
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_RadioButton)
        Else
            Panel6.Enabled = False
            TextBox1.Enabled = True
            Button2.Visible = True
            Button12.Visible = True
            JOB_Modalita_Estensioni = "4"
            ' The load call runs before JOB_Estensioni_Personalizzate is read into TextBox1, so
            ' the box shows the field as that call leaves it; swapping the two lines would show
            ' the old value.
            LOAD_ESTENSIONI_PERSONALIZZATE()
            TextBox1.Text = JOB_Estensioni_Personalizzate

            SCRIVI_NEL_MONITOR(DIRMSG(OPZ_Linguaggio, 0), JOB_Estensioni_Personalizzate)

        End If
        ' Runs in both branches. After an uncheck TextBox1 is disabled, and Focus does nothing on
        ' a control that cannot take focus.
        TextBox1.Focus()
    End Sub

#End Region

#End Region

End Class
