Imports Microsoft.Win32
Imports System.IO
Imports System.Management
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " TESTI DELL'INTERFACCIA NELLA LINGUA SCELTA "

    ''' <summary>
    ''' Sets the Text of every localized control and tooltip on the form for the chosen language,
    ''' then writes the result to the monitor. It reads and writes control properties directly, so
    ''' it must run on the thread that owns the form. Calling it again with another language
    ''' replaces every text it sets.
    ''' </summary>
    Private Sub LOAD_OPZIONI_LINGUA(ByVal Lingua As Object)
        ' CByte converts the Object argument at run time: an enum member or a number gives its
        ' value, while a value above 255 or a non-numeric string throws before anything is saved.
        ' The resulting byte picks the row for every lookup below, so it must lie in 0 to 6, the
        ' only rows both arrays have.
        OPZ_Linguaggio = CByte(Lingua)
        ' Runs after OPZ_Linguaggio changes and before any control text is touched. If a later
        ' step throws, this call has already completed.
        OPZIONI_SALVA()
        ' i indexes only ToBeTranslated and x only ToBeSentence. The two counters never touch the
        ' same array, so their values may overlap freely.
        Dim i As Integer = 0
        ' Each counter is set to 0 again where its own section starts, so these first values are
        ' only a starting point and no section depends on them.
        Dim x As Integer = 0
        ' Row (first index) is the language, 0 to 6, in the order the blocks below fill them:
        ' English, Italian, French, German, Spanish, Portuguese, Russian. Column (second index) is
        ' one entry. Each block writes all seven rows of one column, but only row OPZ_Linguaggio
        ' is read. ToBeSentence holds tooltip texts; ToBeTranslated holds control Text values.
        ' Columns run to 500, while x reaches 16 and i reaches 73. A new language needs a larger
        ' first bound in both arrays and a new row in every block.
        Dim ToBeTranslated(6, 500) As String
        ' Both arrays are local and rebuilt on each call. Each has 7 × 501 = 3507 slots, but only
        ' 7 × 17 = 119 tooltip slots and 7 × 74 = 518 text slots are filled; the rest stay Nothing
        ' and are never read.
        Dim ToBeSentence(6, 500) As String


        '#############################
        'Spiegazzioni all'interno dei ToolTips
        '#############################
        x = 0

        ' vbNewLine breaks the tooltip into three lines.
        ToBeSentence(0, x) = "This section allows the choice of the source directory and the destination." & vbNewLine & "Attention! The selected source folder is not created." & vbNewLine & "Is processed only the contents of the source folder."
        ' Rows 1 to 6 repeat the same three-part layout joined by vbNewLine, so the GroupBox1
        ' tooltip has three lines in every language.
        ToBeSentence(1, x) = "Questa sezione permette la scelta delle directory di origine e quella di destinazione." & vbNewLine & "Attenzione! La cartella sorgente selezionata non viene creata." & vbNewLine & "Viene elaborato esclusivamente il contenuto della cartella sorgente."
        ToBeSentence(2, x) = "Cette section permet de choisir le répertoire source et la destination." & vbNewLine & "Attention ! Le dossier de la source sélectionnée n’est pas créé." & vbNewLine & "Est traitée uniquement le contenu du dossier source."
        ToBeSentence(3, x) = "In diesem Bereich können die Wahl des Quellverzeichnisses und dem Ziel." & vbNewLine & "Achtung! Die ausgewählten Quell-Ordner wird nicht erstellt." & vbNewLine & "Ist nur der Inhalt des Quellordners verarbeitet."
        ToBeSentence(4, x) = "Esta sección permite la elección del directorio de origen y el de destino." & vbNewLine & "¡Atención! No se crea la carpeta de la fuente seleccionada." & vbNewLine & "Es procesado sólo el contenido de la carpeta de origen."
        ToBeSentence(5, x) = "Esta seção permite a escolha Do diretório de origem e Do destino." & vbNewLine & "Atenção! A pasta de fonte selecionado não é criada." & vbNewLine & "É processada apenas o conteúdo da pasta de origem."
        ToBeSentence(6, x) = "Этот раздел позволяет выбор исходного каталога и назначения." & vbNewLine & "Внимание! Выбранный источник папка не создается." & vbNewLine & "Это обрабатывается только содержимое исходной папки."

        ' SetToolTip replaces any text already set for that control, so nothing has to be cleared
        ' when the language changes.
        ToolTip1.SetToolTip(GroupBox1, ToBeSentence(OPZ_Linguaggio, x))

        ' Moves to column 1. Each block writes a new column, so earlier entries keep their values
        ' even though nothing reads them again.
        x = x + 1

        ' Column 1 is a single sentence, so this tooltip is one line in every row.
        ToBeSentence(0, x) = "In this section you can manage the file extensions."
        ToBeSentence(1, x) = "In questa sezione è possibile gestire le estensioni dei file."
        ToBeSentence(2, x) = "Dans cette section, vous pouvez gérer les extensions de fichier."
        ToBeSentence(3, x) = "In diesem Abschnitt können Sie die Datei-Erweiterungen verwalten."
        ToBeSentence(4, x) = "En esta sección se pueden gestionar las extensiones de archivo."
        ToBeSentence(5, x) = "Nesta seção você pode gerenciar As extensões de arquivo."
        ToBeSentence(6, x) = "В этом разделе вы можете управлять расширениями файлов."

        ' GroupBox1 to GroupBox6 each get one tooltip from ToBeSentence, while their titles, where
        ' set, come later from ToBeTranslated, so a group box's title and tooltip are edited in
        ' different arrays.
        ToolTip1.SetToolTip(GroupBox2, ToBeSentence(OPZ_Linguaggio, x))

        x = x + 1

        ToBeSentence(0, x) = "Select the command To be executed at the appointed time."
        ToBeSentence(1, x) = "Selezionare il comando da eseguire all'ora stabilita."
        ToBeSentence(2, x) = "Sélectionnez la commande à exécuter au temps désigné."
        ToBeSentence(3, x) = "Wählen Sie den Befehl, um auf die bestimmte Zeit durchgeführt werden."
        ToBeSentence(4, x) = "Seleccione el comando que se ejecutará en el tiempo señalado."
        ToBeSentence(5, x) = "Selecione o comando a ser executado no tempo determinado."
        ToBeSentence(6, x) = "Выберите команду запуск которой будет выполнена в условленное время."

        ' Column 2 of ToBeSentence serves only GroupBox3.
        ToolTip1.SetToolTip(GroupBox3, ToBeSentence(OPZ_Linguaggio, x))

        x = x + 1

        ToBeSentence(0, x) = "This section manages the time And Date Of execution Of the command."
        ToBeSentence(1, x) = "Questa sezione gestisce il tempo e la data di esecuzione del comando."
        ToBeSentence(2, x) = "Cette section gère l'heure et la date de l'exécution de la commande."
        ToBeSentence(3, x) = "Dieser Abschnitt verwaltet die Uhrzeit und das Datum der Ausführung des Befehls."
        ToBeSentence(4, x) = "En esta sección se gestiona la hora y la fecha de ejecución del comando."
        ToBeSentence(5, x) = "Esta seção gerencia a hora ea data da execução do comando."
        ToBeSentence(6, x) = "В этом разделе управляет дату и время выполнения этой команды."

        ' Column 3; the tooltip text follows the chosen row, not the culture of the running
        ' system.
        ToolTip1.SetToolTip(GroupBox4, ToBeSentence(OPZ_Linguaggio, x))

        x = x + 1

        ' Rows 0 to 5 hold the same word here, so only choosing row 6 changes this tooltip.
        ToBeSentence(0, x) = "Monitor."
        ToBeSentence(1, x) = "Monitor."
        ToBeSentence(2, x) = "Monitor."
        ToBeSentence(3, x) = "Monitor."
        ToBeSentence(4, x) = "Monitor."
        ToBeSentence(5, x) = "Monitor."
        ToBeSentence(6, x) = "Контроль"

        ' Column 4 of ToBeSentence serves GroupBox5; its title is taken later from column 67 of
        ' ToBeTranslated.
        ToolTip1.SetToolTip(GroupBox5, ToBeSentence(OPZ_Linguaggio, x))

        x = x + 1

        ' The same words are stored again in column 1 of ToBeTranslated for MP_Azioni_JOB. The two
        ' arrays do not share entries, so changing one text leaves the other as it was.
        ToBeSentence(0, x) = "JOB"
        ToBeSentence(1, x) = "JOB"
        ToBeSentence(2, x) = "JOB"
        ToBeSentence(3, x) = "JOB"
        ToBeSentence(4, x) = "JOB"
        ToBeSentence(5, x) = "JOB"
        ToBeSentence(6, x) = "РАБОТА"

        ' GroupBox6 gets its tooltip here, but no statement in this method sets its Text, so its
        ' title stays whatever it was before the call.
        ToolTip1.SetToolTip(GroupBox6, ToBeSentence(OPZ_Linguaggio, x))

        x = x + 1

        ' Column 6 holds the text shared by the folder-opening buttons below.
        ToBeSentence(0, x) = "Open folder."
        ToBeSentence(1, x) = "Apre cartella."
        ToBeSentence(2, x) = "Ouvrir le dossier."
        ToBeSentence(3, x) = "Öffnen Sie den Ordner."
        ToBeSentence(4, x) = "Abra la carpeta."
        ToBeSentence(5, x) = "Abra a pasta."
        ToBeSentence(6, x) = "Открыть папку."

        ' BTN_OpenSourceFolder, BTN_OpenDestinationFolder and Button5 all read column 6, so they
        ' always show the same tooltip in a given language.
        ToolTip1.SetToolTip(BTN_OpenSourceFolder, ToBeSentence(OPZ_Linguaggio, x))
        ToolTip1.SetToolTip(BTN_OpenSourceFolder, ToBeSentence(OPZ_Linguaggio, x))
        ToolTip1.SetToolTip(BTN_OpenDestinationFolder, ToBeSentence(OPZ_Linguaggio, x))
        ToolTip1.SetToolTip(Button5, ToBeSentence(OPZ_Linguaggio, x))

        x = x + 1

        ' Column 7 is one text shared by the source and destination add buttons.
        ToBeSentence(0, x) = "Add folder."
        ToBeSentence(1, x) = "Aggiungi cartella."
        ToBeSentence(2, x) = "Ajouter un dossier."
        ToBeSentence(3, x) = "Ordner hinzufügen."
        ToBeSentence(4, x) = "Agregar carpeta."
        ToBeSentence(5, x) = "Adicione pasta."
        ToBeSentence(6, x) = "Добавьте папку."

        ' Both add buttons read column 7, so they cannot be given different tooltips without
        ' adding a column.
        ToolTip1.SetToolTip(BTN_add_source, ToBeSentence(OPZ_Linguaggio, x))
        ToolTip1.SetToolTip(BTN_add_destination, ToBeSentence(OPZ_Linguaggio, x))

        x = x + 1


        ' Column 8, shared in the same way by the two remove buttons.
        ToBeSentence(0, x) = "Delete folder from the list."
        ToBeSentence(1, x) = "Elimina cartella dalla lista."
        ToBeSentence(2, x) = "Supprimez le dossier dans la liste."
        ToBeSentence(3, x) = "Löschen Sie Ordner aus der Liste."
        ToBeSentence(4, x) = "Eliminar la carpeta de la lista."
        ToBeSentence(5, x) = "Exclua a pasta da lista."
        ToBeSentence(6, x) = "Удалите папку из списка."

        ' The source and destination remove buttons read the same entry, just as the add buttons
        ' do.
        ToolTip1.SetToolTip(BTN_remove_source, ToBeSentence(OPZ_Linguaggio, x))
        ToolTip1.SetToolTip(BTN_remove_destination, ToBeSentence(OPZ_Linguaggio, x))


        x = x + 1

        ' Column 9, the tooltip for Button9.
        ToBeSentence(0, x) = "Select all."
        ToBeSentence(1, x) = "Seleziona tutto."
        ToBeSentence(2, x) = "Sélectionner tout."
        ToBeSentence(3, x) = "Wählen Sie alle."
        ToBeSentence(4, x) = "Seleccionar todo."
        ToBeSentence(5, x) = "Selecione tudo."
        ToBeSentence(6, x) = "Выберите все."


        ' Button9 and Button10 take adjacent columns 9 and 10.
        ToolTip1.SetToolTip(Button9, ToBeSentence(OPZ_Linguaggio, x))

        x = x + 1

        ' Column 10, the tooltip for Button10.
        ToBeSentence(0, x) = "Deselect all."
        ToBeSentence(1, x) = "Deseleziona tutto."
        ToBeSentence(2, x) = "Désélectionner tout."
        ToBeSentence(3, x) = "Deaktivieren Sie alle."
        ToBeSentence(4, x) = "Deseleccionar todo."
        ToBeSentence(5, x) = "Desmarcar tudo."
        ToBeSentence(6, x) = "Отменить выбор всех."

        ToolTip1.SetToolTip(Button10, ToBeSentence(OPZ_Linguaggio, x))

        x = x + 1

        ' Column 11, the tooltip for Button2.
        ToBeSentence(0, x) = "Save custom extensions."
        ToBeSentence(1, x) = "Salva estensioni personalizzate."
        ToBeSentence(2, x) = "Enregistrer les extensions personnalisées."
        ToBeSentence(3, x) = "Speichern Sie benutzerdefinierte Erweiterungen."
        ToBeSentence(4, x) = "Guardar extensiones personalizadas."
        ToBeSentence(5, x) = "Salve as extensões personalizadas."
        ToBeSentence(6, x) = "Сохранение пользовательских расширений."

        ' Only Button2 reads column 11.
        ToolTip1.SetToolTip(Button2, ToBeSentence(OPZ_Linguaggio, x))

        x = x + 1

        ' Column 12, the tooltip for Button12.
        ToBeSentence(0, x) = "Empty the list of custom extensions."
        ToBeSentence(1, x) = "Svuota lista estensioni personalizzate."
        ToBeSentence(2, x) = "Vider la liste des extensions personnalisées."
        ToBeSentence(3, x) = "Die Liste der benutzerdefinierten Erweiterungen zu leeren."
        ToBeSentence(4, x) = "Vaciar la lista de extensiones personalizadas."
        ToBeSentence(5, x) = "Esvazie a lista de extensões personalizadas."
        ToBeSentence(6, x) = "Пустой список пользовательских расширений."

        ToolTip1.SetToolTip(Button12, ToBeSentence(OPZ_Linguaggio, x))


        x = x + 1

        ' Column 13, the tooltip for Button8.
        ToBeSentence(0, x) = "Select the file."
        ToBeSentence(1, x) = "Seleziona il file."
        ToBeSentence(2, x) = "Sélectionnez le fichier."
        ToBeSentence(3, x) = "Wählen Sie die Datei."
        ToBeSentence(4, x) = "Seleccione el archivo."
        ToBeSentence(5, x) = "Selecione o arquivo."
        ToBeSentence(6, x) = "Выберите файл."

        ToolTip1.SetToolTip(Button8, ToBeSentence(OPZ_Linguaggio, x))


        x = x + 1

        ' Column 14; rows 0 and 1 hold the same word, so English and Italian show the same tooltip
        ' on Button11.
        ToBeSentence(0, x) = "Reset."
        ToBeSentence(1, x) = "Reset."
        ToBeSentence(2, x) = "Remise à zéro."
        ToBeSentence(3, x) = "Zurückstellen"
        ToBeSentence(4, x) = "Restablecer."
        ToBeSentence(5, x) = "Redefina."
        ToBeSentence(6, x) = "Сброс."

        ToolTip1.SetToolTip(Button11, ToBeSentence(OPZ_Linguaggio, x))


        x = x + 1

        ' Column 15 repeats the strings of column 7 in ToBeTranslated, which MP_Azioni_LOG_KillNow
        ' reads. The two copies are separate, so Button4's tooltip and the menu item stay alike
        ' only if both are edited.
        ToBeSentence(0, x) = "Delete the LOG file"
        ToBeSentence(1, x) = "Elimina il LOG File"
        ToBeSentence(2, x) = "Supprimez le fichier LOG"
        ToBeSentence(3, x) = "Löschen LOG-Datei"
        ToBeSentence(4, x) = "Eliminar el archivo de registro"
        ToBeSentence(5, x) = "Excluir o arquivo de LOG"
        ToBeSentence(6, x) = "Удалите файл протокола"

        ToolTip1.SetToolTip(Button4, ToBeSentence(OPZ_Linguaggio, x))


        x = x + 1

        ' Column 16 is the last tooltip entry. From here on only ToBeTranslated is filled, so x
        ' keeps the value 16 until the method ends.
        ToBeSentence(0, x) = "Run"
        ToBeSentence(1, x) = "Esegui"
        ToBeSentence(2, x) = "Exécuter"
        ToBeSentence(3, x) = "Ausführen"
        ToBeSentence(4, x) = "Ejecutar"
        ToBeSentence(5, x) = "Execute"
        ToBeSentence(6, x) = "Выполнение"

        ' Button7 is the only control that reads column 16.
        ToolTip1.SetToolTip(Button7, ToBeSentence(OPZ_Linguaggio, x))


        '#############################
        'PULSANTI PRINCIPALI MENU (1 riga)
        '#############################
        i = 0

        ' Column 0, the top-level Operations menu entry.
        ToBeTranslated(0, i) = "Operations"
        ToBeTranslated(1, i) = "Operazioni"
        ToBeTranslated(2, i) = "Opérations"
        ToBeTranslated(3, i) = "Vorgang"
        ToBeTranslated(4, i) = "Operaciones"
        ToBeTranslated(5, i) = "Operações"
        ToBeTranslated(6, i) = "Операции"

        ' Each entry is read right after its block is filled. The counter is advanced only after
        ' every control that shares the entry has read it.
        MP_Azioni.Text = ToBeTranslated(OPZ_Linguaggio, i)
        ' If any block is removed or added without keeping its single increment, every later
        ' column shifts. The fixed index 17 in the last statement would then point at another
        ' entry.
        i = i + 1

        ToBeTranslated(0, i) = "JOB"
        ToBeTranslated(1, i) = "JOB"
        ToBeTranslated(2, i) = "JOB"
        ToBeTranslated(3, i) = "JOB"
        ToBeTranslated(4, i) = "JOB"
        ToBeTranslated(5, i) = "JOB"
        ToBeTranslated(6, i) = "РАБОТА"

        ' Column 1; every row but 6 holds the same word.
        MP_Azioni_JOB.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 2, shared by the start menu item and the start button.
        ToBeTranslated(0, i) = "Start"
        ToBeTranslated(1, i) = "Avvia"
        ToBeTranslated(2, i) = "Lancer"
        ToBeTranslated(3, i) = "Starten"
        ToBeTranslated(4, i) = "Iniciar"
        ToBeTranslated(5, i) = "Comece"
        ToBeTranslated(6, i) = "Начните"

        MP_Azioni_JOB_avvia.Text = ToBeTranslated(OPZ_Linguaggio, i)
        ' The menu item and the button read the same entry, so they always show the same text in
        ' every language.
        BTN_avvia.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ToBeTranslated(0, i) = "Stop"
        ToBeTranslated(1, i) = "Ferma"
        ToBeTranslated(2, i) = "Arrêter"
        ToBeTranslated(3, i) = "Stoppen"
        ToBeTranslated(4, i) = "Pare"
        ToBeTranslated(5, i) = "Pare"
        ToBeTranslated(6, i) = "Стоп"

        ' Column 3 sets both Stop controls; rows 4 and 5 hold the same word.
        MP_Azioni_ferma.Text = ToBeTranslated(OPZ_Linguaggio, i)
        BTN_ferma.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 4. Rows 0 and 5 hold the same text, and row 6 has no trailing dots.
        ToBeTranslated(0, i) = "Load..."
        ToBeTranslated(1, i) = "Carica..."
        ToBeTranslated(2, i) = "Charger..."
        ToBeTranslated(3, i) = "Last..."
        ToBeTranslated(4, i) = "Cargar..."
        ToBeTranslated(5, i) = "Load..."
        ToBeTranslated(6, i) = "Загрузка"

        ' The menu item and BTN_carica_job both keep the entry whole, with any trailing dots.
        ' Unlike the Save entry, nothing here trims it.
        MP_Azioni_carica.Text = ToBeTranslated(OPZ_Linguaggio, i)
        BTN_carica_job.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 5; every row ends in "...", which the trimming below depends on.
        ToBeTranslated(0, i) = "Save..."
        ToBeTranslated(1, i) = "Salva..."
        ToBeTranslated(2, i) = "Enregistrer..."
        ToBeTranslated(3, i) = "Speichern..."
        ToBeTranslated(4, i) = "Guardar..."
        ToBeTranslated(5, i) = "Salvar..."
        ToBeTranslated(6, i) = "Сохранить..."

        MP_Azioni_salva.Text = ToBeTranslated(OPZ_Linguaggio, i)
        ' Drops the last three characters of the "Save..." entry, so the button shows the word
        ' without the ellipsis. For example, "Save..." is 7 characters, and Left(…, 4) gives
        ' "Save". "Enregistrer..." is 14 characters, and Left(…, 11) gives "Enregistrer". Every
        ' language's entry must end in exactly three characters that can be cut. An entry shorter
        ' than 3 characters gives a negative length, and Left throws ArgumentException.
        BTN_salva_in_default.Text = Microsoft.VisualBasic.Left(ToBeTranslated(OPZ_Linguaggio, i), ToBeTranslated(OPZ_Linguaggio, i).Length - 3)
        ' BTN_salva_come gets the entry whole, so the two Save buttons differ only by the dots. In
        ' row 6, "Сохранить..." is 12 characters, so the trimmed button shows the first 9,
        ' "Сохранить".
        BTN_salva_come.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 6, the menu item that views the log.
        ToBeTranslated(0, i) = "View LOG file"
        ToBeTranslated(1, i) = "Visualizza LOG File"
        ToBeTranslated(2, i) = "Affichage fichier LOG"
        ToBeTranslated(3, i) = "Anzeige LOG-Datei"
        ToBeTranslated(4, i) = "Archivos LOG"
        ToBeTranslated(5, i) = "Arquivo de LOG"
        ToBeTranslated(6, i) = "LOG файл"

        MP_Azioni_LOG_visualizza.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 7. The same strings also appear in column 15 of ToBeSentence for Button4.
        ToBeTranslated(0, i) = "Delete the LOG file"
        ToBeTranslated(1, i) = "Elimina il LOG File"
        ToBeTranslated(2, i) = "Supprimez le fichier LOG"
        ToBeTranslated(3, i) = "Löschen LOG-Datei"
        ToBeTranslated(4, i) = "Eliminar el archivo de registro"
        ToBeTranslated(5, i) = "Excluir o arquivo de LOG"
        ToBeTranslated(6, i) = "Удалите файл протокола"

        MP_Azioni_LOG_KillNow.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 8, the Hide menu item.
        ToBeTranslated(0, i) = "Hide"
        ToBeTranslated(1, i) = "Nascondi"
        ToBeTranslated(2, i) = "Cacher"
        ToBeTranslated(3, i) = "Verbergen"
        ToBeTranslated(4, i) = "Ocultar"
        ToBeTranslated(5, i) = "Esconder"
        ToBeTranslated(6, i) = "Скрыть"

        MP_Azioni_Nascondi.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 9 is the last entry of the Operations menu; columns 10 to 18 belong to the
        ' Options menu.
        ToBeTranslated(0, i) = "Exit"
        ToBeTranslated(1, i) = "Esci"
        ToBeTranslated(2, i) = "Sortir"
        ToBeTranslated(3, i) = "Beenden"
        ToBeTranslated(4, i) = "Salir"
        ToBeTranslated(5, i) = "Sair"
        ToBeTranslated(6, i) = "Выход"

        MP_Azioni_Esci.Text = ToBeTranslated(OPZ_Linguaggio, i)

        i = i + 1

        ' Column 10; rows 0 and 2 hold the same word.
        ToBeTranslated(0, i) = "Options"
        ToBeTranslated(1, i) = "Opzioni"
        ToBeTranslated(2, i) = "Options"
        ToBeTranslated(3, i) = "Optionen"
        ToBeTranslated(4, i) = "Opciones"
        ToBeTranslated(5, i) = "Opções"
        ToBeTranslated(6, i) = "Настройки"

        MP_Opzioni.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 11. Rows 0 to 4 differ only in the joining word and in row 4's trailing period.
        ToBeTranslated(0, i) = "Autostart with Windows"
        ToBeTranslated(1, i) = "Autostart con Windows"
        ToBeTranslated(2, i) = "Autostart avec Windows"
        ToBeTranslated(3, i) = "Autostart von Windows"
        ToBeTranslated(4, i) = "Autostart con Windows."
        ToBeTranslated(5, i) = "AutoIniciar com o Windows"
        ToBeTranslated(6, i) = "Автозапуск с Windows"

        MP_Opzioni_Autostart.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 12, the menu item for starting in the system tray.
        ToBeTranslated(0, i) = "Start in the system tray"
        ToBeTranslated(1, i) = "Avvia in traybar"
        ToBeTranslated(2, i) = "Lancer dans la barre d'état système"
        ToBeTranslated(3, i) = "Starten Sie im System Tray"
        ToBeTranslated(4, i) = "Inicio en la bandeja del sistema"
        ToBeTranslated(5, i) = "Comece na bandeja do sistema"
        ToBeTranslated(6, i) = "Начало в системном трее"

        MP_Opzioni_AutoTray.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 13, the subfolders option.
        ToBeTranslated(0, i) = "Include subfolders"
        ToBeTranslated(1, i) = "Includi sottocartelle"
        ToBeTranslated(2, i) = "Inclure les sous-dossiers"
        ToBeTranslated(3, i) = "Unterordner einbeziehen"
        ToBeTranslated(4, i) = "Incluir subcarpetas"
        ToBeTranslated(5, i) = "Incluir subpastas"
        ToBeTranslated(6, i) = "Включая вложенные папки"

        MP_Opzioni_Sottocartelle.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 14, the overwrite option.
        ToBeTranslated(0, i) = "Overwrite file"
        ToBeTranslated(1, i) = "Sovrascrivi i file"
        ToBeTranslated(2, i) = "Ecraser le fichier"
        ToBeTranslated(3, i) = "Überschreiben von Dateien"
        ToBeTranslated(4, i) = "Archivo de sobrescritura"
        ToBeTranslated(5, i) = "Arquivo de substituição"
        ToBeTranslated(6, i) = "Переписать файл"

        MP_Opzioni_Sovrascrivi.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 15; only row 2 ends with a period.
        ToBeTranslated(0, i) = "Sound effects"
        ToBeTranslated(1, i) = "Effetti sonori"
        ToBeTranslated(2, i) = "Effets sonores."
        ToBeTranslated(3, i) = "Sound-Effekte"
        ToBeTranslated(4, i) = "Efectos de sonido"
        ToBeTranslated(5, i) = "Efeitos sonoros"
        ToBeTranslated(6, i) = "Звуковые эффекты"

        MP_Opzioni_Suono.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 16, the longest menu entry in the Options menu in each row.
        ToBeTranslated(0, i) = "Displays error messages (Recommended)"
        ToBeTranslated(1, i) = "Mostra i messaggi di errore (Consigliato)"
        ToBeTranslated(2, i) = "Affiche les messages d'erreur (Recommandé)"
        ToBeTranslated(3, i) = "Zeigt Fehlermeldungen (Empfohlen)"
        ToBeTranslated(4, i) = "Muestra mensajes de error (Recomendado)"
        ToBeTranslated(5, i) = "Exibe mensagens de erro (Recomendado)"
        ToBeTranslated(6, i) = "Отображает сообщения об ошибках (Рекомендуется)"


        MP_Opzioni_Mostra_MSG.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 17. The final monitor line reads this column through the literal 17, not through
        ' i, so this block must stay the eighteenth entry. With row 3 it supplies "Sprache".
        ToBeTranslated(0, i) = "Language"
        ToBeTranslated(1, i) = "Lingua"
        ToBeTranslated(2, i) = "Langue"
        ToBeTranslated(3, i) = "Sprache"
        ToBeTranslated(4, i) = "Idioma"
        ToBeTranslated(5, i) = "Idioma"
        ToBeTranslated(6, i) = "Язык"

        MP_Opzioni_Lingua.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 18, the last entry in the Options menu.
        ToBeTranslated(0, i) = "Default options"
        ToBeTranslated(1, i) = "Opzioni di default"
        ToBeTranslated(2, i) = "Options par défaut"
        ToBeTranslated(3, i) = "Standardoptionen"
        ToBeTranslated(4, i) = "Opciones por defecto"
        ToBeTranslated(5, i) = "Opções padrão"
        ToBeTranslated(6, i) = "Опции по умолчанию"

        MP_Opzioni_Default.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 19, read by MP_Donazioni.
        ToBeTranslated(0, i) = "Expansions"
        ToBeTranslated(1, i) = "Potenziamenti"
        ToBeTranslated(2, i) = "Expansions"
        ToBeTranslated(3, i) = "Erweiterungen"
        ToBeTranslated(4, i) = "Actualizaciones"
        ToBeTranslated(5, i) = "Expansões"
        ToBeTranslated(6, i) = "Обновления"

        MP_Donazioni.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 20, read by MP_Donazioni_Paypal.
        ToBeTranslated(0, i) = "Instructions"
        ToBeTranslated(1, i) = "Istruzioni"
        ToBeTranslated(2, i) = "Instructions"
        ToBeTranslated(3, i) = "Anweisungen"
        ToBeTranslated(4, i) = "Instrucciones"
        ToBeTranslated(5, i) = "Instruções"
        ToBeTranslated(6, i) = "Инструкции"

        MP_Donazioni_Paypal.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 21; rows 4 and 5 hold the same word.
        ToBeTranslated(0, i) = "Unlock"
        ToBeTranslated(1, i) = "Sblocca"
        ToBeTranslated(2, i) = "Déverrouiller"
        ToBeTranslated(3, i) = "Entsperren"
        ToBeTranslated(4, i) = "Desbloquear"
        ToBeTranslated(5, i) = "Desbloquear"
        ToBeTranslated(6, i) = "Отоприте"

        MP_Donazioni_Sblocca.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 22, read by MP_Donazioni_Sblocca_Codice.
        ToBeTranslated(0, i) = "Enter code"
        ToBeTranslated(1, i) = "Immetti codice"
        ToBeTranslated(2, i) = "Entrez le code"
        ToBeTranslated(3, i) = "Code eingeben"
        ToBeTranslated(4, i) = "Introducir código"
        ToBeTranslated(5, i) = "Insira o código"
        ToBeTranslated(6, i) = "Ввведите код"

        MP_Donazioni_Sblocca_Codice.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 23 opens the Info menu; columns 24 to 30 fill its items.
        ToBeTranslated(0, i) = "Information"
        ToBeTranslated(1, i) = "Informazioni"
        ToBeTranslated(2, i) = "Informations"
        ToBeTranslated(3, i) = "Informationen"
        ToBeTranslated(4, i) = "Información"
        ToBeTranslated(5, i) = "Informações"
        ToBeTranslated(6, i) = "Информация"

        MP_Info.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ToBeTranslated(0, i) = "Official page"
        ToBeTranslated(1, i) = "Pagina ufficiale"
        ToBeTranslated(2, i) = "Page officielle"
        ToBeTranslated(3, i) = "Offizielle Seite"
        ToBeTranslated(4, i) = "Página oficial"
        ToBeTranslated(5, i) = "Página oficial"
        ToBeTranslated(6, i) = "Официальная страница"

        MP_Info_PaginaUfficiale.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 25; rows 0 and 3 hold the same word, as do rows 4 of this column and of column
        ' 19.
        ToBeTranslated(0, i) = "Updates"
        ToBeTranslated(1, i) = "Aggiornamenti"
        ToBeTranslated(2, i) = "Mises à jour"
        ToBeTranslated(3, i) = "Updates"
        ToBeTranslated(4, i) = "Actualizaciones"
        ToBeTranslated(5, i) = "Atualizações"
        ToBeTranslated(6, i) = "Обновления"

        MP_Info_Aggiornamenti.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 26, read by MP_info_Contatti.
        ToBeTranslated(0, i) = "Contacts"
        ToBeTranslated(1, i) = "Contatti"
        ToBeTranslated(2, i) = "Contacts"
        ToBeTranslated(3, i) = "Kontakt"
        ToBeTranslated(4, i) = "Contacto"
        ToBeTranslated(5, i) = "Contact"
        ToBeTranslated(6, i) = "Контакты"

        MP_info_Contatti.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' All seven rows of column 27 are the same, so MP_Info_Email reads the same in every
        ' language.
        ToBeTranslated(0, i) = "Email"
        ToBeTranslated(1, i) = "Email"
        ToBeTranslated(2, i) = "Email"
        ToBeTranslated(3, i) = "Email"
        ToBeTranslated(4, i) = "Email"
        ToBeTranslated(5, i) = "Email"
        ToBeTranslated(6, i) = "Email"

        MP_Info_Email.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 28 is also the same in every row.
        ToBeTranslated(0, i) = "FaceBook"
        ToBeTranslated(1, i) = "FaceBook"
        ToBeTranslated(2, i) = "FaceBook"
        ToBeTranslated(3, i) = "FaceBook"
        ToBeTranslated(4, i) = "FaceBook"
        ToBeTranslated(5, i) = "FaceBook"
        ToBeTranslated(6, i) = "FaceBook"

        MP_Info_Facebook.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 29; rows 3 to 5 hold the same word.
        ToBeTranslated(0, i) = "Web sites"
        ToBeTranslated(1, i) = "Siti web"
        ToBeTranslated(2, i) = "Sites internet"
        ToBeTranslated(3, i) = "Websites"
        ToBeTranslated(4, i) = "Websites"
        ToBeTranslated(5, i) = "Websites"
        ToBeTranslated(6, i) = "Веб-сайтов"

        MP_Info_Siti.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 30, the last entry of the Info menu.
        ToBeTranslated(0, i) = "About..."
        ToBeTranslated(1, i) = "About..."
        ToBeTranslated(2, i) = "A propos de.."
        ToBeTranslated(3, i) = "Ungefähr..."
        ToBeTranslated(4, i) = "Acerca de..."
        ToBeTranslated(5, i) = "Cerca de..."
        ToBeTranslated(6, i) = "Веб-сайтов..."

        MP_Info_About.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 31 is filled in all seven rows, and the increment below moves on without
        ' assigning it to a control.
        ToBeTranslated(0, i) = "Status"
        ToBeTranslated(1, i) = "Status"
        ToBeTranslated(2, i) = "Status"
        ToBeTranslated(3, i) = "Status"
        ToBeTranslated(4, i) = "Status"
        ToBeTranslated(5, i) = "Status"
        ToBeTranslated(6, i) = "Status"

        i = i + 1

        ' The three DownBar entries take columns 32 to 34 because column 31 sits before them.
        ToBeTranslated(0, i) = "Next start"
        ToBeTranslated(1, i) = "Prossimo avvio"
        ToBeTranslated(2, i) = "Prochain départ"
        ToBeTranslated(3, i) = "Nächsten Start"
        ToBeTranslated(4, i) = "Siguiente inicio"
        ToBeTranslated(5, i) = "Arranque seguinte"
        ToBeTranslated(6, i) = "Следующий запуск"

        DownBar_PA.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 33 sets DownBar_TT.
        ToBeTranslated(0, i) = "Elapsed time"
        ToBeTranslated(1, i) = "Tempo trascorso"
        ToBeTranslated(2, i) = "Temps écoulé"
        ToBeTranslated(3, i) = "Abgelaufene Zeit"
        ToBeTranslated(4, i) = "Tiempo transcurrido"
        ToBeTranslated(5, i) = "Tempo decorrido"
        ToBeTranslated(6, i) = "Прошедшее время"


        DownBar_TT.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 34 sets DownBar_TR. The next increment opens the folder section at 35.
        ToBeTranslated(0, i) = "Remaining time"
        ToBeTranslated(1, i) = "Tempo rimanente"
        ToBeTranslated(2, i) = "Temps restant"
        ToBeTranslated(3, i) = "Verbleibende Zeit"
        ToBeTranslated(4, i) = "Tiempo restante"
        ToBeTranslated(5, i) = "Tempo restante"
        ToBeTranslated(6, i) = "Оставшееся время"

        DownBar_TR.Text = ToBeTranslated(OPZ_Linguaggio, i)

        '#############################
        'con MAIUSCOLO - GroupBox
        '#############################

        i = i + 1

        ToBeTranslated(0, i) = "FOLDERS"
        ToBeTranslated(1, i) = "CARTELLE"
        ToBeTranslated(2, i) = "DOSSIERS"
        ToBeTranslated(3, i) = "Folders"
        ToBeTranslated(4, i) = "CARPETAS"
        ToBeTranslated(5, i) = "pastas"
        ToBeTranslated(6, i) = "Папки"

        ' Group box titles are upper-cased here, so the case written in these entries has no
        ' effect on the title. For example, "pastas" shows as "PASTAS". ToUpper() with no argument
        ' follows the current culture's casing rules.
        GroupBox1.Text = ToBeTranslated(OPZ_Linguaggio, i).ToUpper()
        i = i + 1

        ' Column 36. Labels are not upper-cased, so Label1 shows the entry exactly as written,
        ' colon included.
        ToBeTranslated(0, i) = "Select source folders:"
        ToBeTranslated(1, i) = "Seleziona cartelle di origine:"
        ToBeTranslated(2, i) = "Sélectionnez les dossiers de source:"
        ToBeTranslated(3, i) = "Wählen Sie die Quellordner:"
        ToBeTranslated(4, i) = "Seleccione las carpetas de fuentes:"
        ToBeTranslated(5, i) = "Selecione pastas de origem:"
        ToBeTranslated(6, i) = "Выберите исходные папки:"

        Label1.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 37, shown on Label2 as written.
        ToBeTranslated(0, i) = "Select destination folder:"
        ToBeTranslated(1, i) = "Seleziona cartella di destinazione:"
        ToBeTranslated(2, i) = "Sélectionnez le dossier de destination:"
        ToBeTranslated(3, i) = "Wählen Sie die Zielordner:"
        ToBeTranslated(4, i) = "Seleccione las carpetas de destino:"
        ToBeTranslated(5, i) = "Selecione pastas de destino:"
        ToBeTranslated(6, i) = "Выберите папку назначения:"
        Label2.Text = ToBeTranslated(OPZ_Linguaggio, i)

        i = i + 1

        ' Column 38. Upper-casing makes the mixed case of these rows irrelevant: "estensioni file"
        ' shows as "ESTENSIONI FILE".
        ToBeTranslated(0, i) = "File extensions"
        ToBeTranslated(1, i) = "estensioni file"
        ToBeTranslated(2, i) = "extensions fichier"
        ToBeTranslated(3, i) = "Dateierweiterungen"
        ToBeTranslated(4, i) = "extensiones archivo"
        ToBeTranslated(5, i) = "extensões archivo"
        ToBeTranslated(6, i) = "Расширения файлов"

        GroupBox2.Text = ToBeTranslated(OPZ_Linguaggio, i).ToUpper()
        i = i + 1

        ' Columns 39 to 49 set the eleven extension-choice controls SF_all to SF_temp, one column
        ' each, in the order written below.
        ToBeTranslated(0, i) = "All file extensions"
        ToBeTranslated(1, i) = "Tutte le estensioni dei file"
        ToBeTranslated(2, i) = "Toutes les extensions de fichier"
        ToBeTranslated(3, i) = "Alle Dateierweiterungen"
        ToBeTranslated(4, i) = "Todas las extensiones de archivo"
        ToBeTranslated(5, i) = "Todas as extensões de arquivo"
        ToBeTranslated(6, i) = "Все расширения"
        SF_all.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ToBeTranslated(0, i) = "Common file types"
        ToBeTranslated(1, i) = "Tipi di file comuni"
        ToBeTranslated(2, i) = "Types de fichiers courants"
        ToBeTranslated(3, i) = "Häufige Dateitypen"
        ToBeTranslated(4, i) = "Tipos de archivos comunes"
        ToBeTranslated(5, i) = "Tipos de arquivos comuns"
        ToBeTranslated(6, i) = "Общие типы файлов"

        SF_common.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 41, shown as written on SF_custom.
        ToBeTranslated(0, i) = "Customized list (separated by commas)"
        ToBeTranslated(1, i) = "Lista personalizzata (separare con una vigola)"
        ToBeTranslated(2, i) = "Liste personnalisée (séparés par des virgules)"
        ToBeTranslated(3, i) = "Benutzerdefinierte Liste (durch Kommas getrennt)"
        ToBeTranslated(4, i) = "Lista personalizada (separados por comas)"
        ToBeTranslated(5, i) = "Lista personalizada (separados por vírgulas)"
        ToBeTranslated(6, i) = "Индивидуальные список (через запятую)"

        SF_custom.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 42, read by SF_audio.
        ToBeTranslated(0, i) = "Audio files"
        ToBeTranslated(1, i) = "File audio"
        ToBeTranslated(2, i) = "Fichiers audio"
        ToBeTranslated(3, i) = "AudioDateien"
        ToBeTranslated(4, i) = "Archivos de audio"
        ToBeTranslated(5, i) = "Arquivos de áudio"
        ToBeTranslated(6, i) = "Аудио файлы"

        SF_audio.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 43, read by SF_video.
        ToBeTranslated(0, i) = "Video files"
        ToBeTranslated(1, i) = "File video"
        ToBeTranslated(2, i) = "Fichiers vidéo"
        ToBeTranslated(3, i) = "VideoDateien"
        ToBeTranslated(4, i) = "Archivos de vídeo"
        ToBeTranslated(5, i) = "Archivos de vídeo"
        ToBeTranslated(6, i) = "Аудио файлы"

        SF_video.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 44; rows 0, 2 and 3 hold the same word.
        ToBeTranslated(0, i) = "Images"
        ToBeTranslated(1, i) = "Immagini"
        ToBeTranslated(2, i) = "Images"
        ToBeTranslated(3, i) = "Images"
        ToBeTranslated(4, i) = "Imágenes"
        ToBeTranslated(5, i) = "Imagens"
        ToBeTranslated(6, i) = "Изображения"

        SF_immagini.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 45, read by SF_documenti.
        ToBeTranslated(0, i) = "Documents"
        ToBeTranslated(1, i) = "Documenti"
        ToBeTranslated(2, i) = "Documents"
        ToBeTranslated(3, i) = "Dokumenten"
        ToBeTranslated(4, i) = "Documentos"
        ToBeTranslated(5, i) = "Documentos"
        ToBeTranslated(6, i) = "Документы"

        SF_documenti.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 46, read by SF_compressi.
        ToBeTranslated(0, i) = "Compressed archives"
        ToBeTranslated(1, i) = "Archivi compressi"
        ToBeTranslated(2, i) = "Archives compressées"
        ToBeTranslated(3, i) = "Komprimierten Archiven"
        ToBeTranslated(4, i) = "Archivos comprimidos"
        ToBeTranslated(5, i) = "Arquivos compactados"
        ToBeTranslated(6, i) = "Документы"

        SF_compressi.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 47, read by SF_exe_sys.
        ToBeTranslated(0, i) = "Executables and system"
        ToBeTranslated(1, i) = "Eseguibili e sistema"
        ToBeTranslated(2, i) = "Exécutables et système"
        ToBeTranslated(3, i) = "Ausführbare Dateien und System"
        ToBeTranslated(4, i) = "Ejecutables y del sistema"
        ToBeTranslated(5, i) = "Executáveis e do sistema"
        ToBeTranslated(6, i) = "Исполняемые и системы"

        SF_exe_sys.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 48 is the same in every row, so SF_cd_dvd never changes with the language.
        ToBeTranslated(0, i) = "DVD/CD"
        ToBeTranslated(1, i) = "DVD/CD"
        ToBeTranslated(2, i) = "DVD/CD"
        ToBeTranslated(3, i) = "DVD/CD"
        ToBeTranslated(4, i) = "DVD/CD"
        ToBeTranslated(5, i) = "DVD/CD"
        ToBeTranslated(6, i) = "DVD/CD"

        SF_cd_dvd.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 49, read by SF_temp, the last control of the extensions group.
        ToBeTranslated(0, i) = "Temporary files"
        ToBeTranslated(1, i) = "File temporanei"
        ToBeTranslated(2, i) = "Fichiers temporaires"
        ToBeTranslated(3, i) = "Temporäre Dateien"
        ToBeTranslated(4, i) = "Archivos temporales"
        ToBeTranslated(5, i) = "Arquivos temporários"
        ToBeTranslated(6, i) = "Временные файлы"

        SF_temp.Text = ToBeTranslated(OPZ_Linguaggio, i)


        '#############################
        'con MAIUSCOLO - GroupBox
        '#############################

        i = i + 1

        ' Column 50. Only row 1 is written in capitals, but the title is upper-cased, so "Command"
        ' shows as "COMMAND".
        ToBeTranslated(0, i) = "Command"
        ToBeTranslated(1, i) = "COMANDO"
        ToBeTranslated(2, i) = "Commande"
        ToBeTranslated(3, i) = "Befehl"
        ToBeTranslated(4, i) = "Comando"
        ToBeTranslated(5, i) = "Comando"
        ToBeTranslated(6, i) = "Командной"

        GroupBox3.Text = ToBeTranslated(OPZ_Linguaggio, i).ToUpper()
        i = i + 1

        ' Column 51 first holds the Copy texts. The Cut texts reuse this same column below.
        ToBeTranslated(0, i) = "Copy"
        ToBeTranslated(1, i) = "Copiare"
        ToBeTranslated(2, i) = "Copier"
        ToBeTranslated(3, i) = "Kopieren"
        ToBeTranslated(4, i) = "Copiar"
        ToBeTranslated(5, i) = "Copiar"
        ToBeTranslated(6, i) = "Копировать"

        Copia_RadioButton.Text = ToBeTranslated(OPZ_Linguaggio, i)
        ' The Cut texts reuse the slot just read for Copy, and i is not advanced in between.
        ' Copia_RadioButton.Text must be assigned before these lines overwrite that slot, or both
        ' buttons would show the Cut text.
        ToBeTranslated(0, i) = "Cut"
        ' Row 3 of the Cut texts is two words, unlike the one-word Copy entry in the same row.
        ToBeTranslated(1, i) = "Tagliare"
        ToBeTranslated(2, i) = "Couper"
        ToBeTranslated(3, i) = "Dateien bewegen"
        ToBeTranslated(4, i) = "Mover"
        ToBeTranslated(5, i) = "Mover"
        ToBeTranslated(6, i) = "Вырезать"


        Taglia_RadioButton.Text = ToBeTranslated(OPZ_Linguaggio, i)
        ' i advances only once for the Copy/Cut pair, so Trashing takes the next index (52).
        i = i + 1

        ' Column 52; rows 0, 2, 4 and 5 hold the same word.
        ToBeTranslated(0, i) = "Trashing"
        ToBeTranslated(1, i) = "Cestinare"
        ToBeTranslated(2, i) = "Trashing"
        ToBeTranslated(3, i) = "Wegwerfen Dateien"
        ToBeTranslated(4, i) = "Trashing"
        ToBeTranslated(5, i) = "Trashing"
        ToBeTranslated(6, i) = "Корзиной"

        Cestina_RadioButton.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 53, read by Elimina_RadioButton.
        ToBeTranslated(0, i) = "Delete"
        ToBeTranslated(1, i) = "Eliminare"
        ToBeTranslated(2, i) = "Supprimer"
        ToBeTranslated(3, i) = "Löschen Dateien"
        ToBeTranslated(4, i) = "Eliminar"
        ToBeTranslated(5, i) = "Excluir"
        ToBeTranslated(6, i) = "Удалить"

        Elimina_RadioButton.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 54; rows 0 and 5 hold the same word, and rows 0 to 4 match the Run tooltip in
        ' column 16 of ToBeSentence.
        ToBeTranslated(0, i) = "Execute"
        ToBeTranslated(1, i) = "Eseguire"
        ToBeTranslated(2, i) = "Exécuter"
        ToBeTranslated(3, i) = "Führen"
        ToBeTranslated(4, i) = "Ejecutar"
        ToBeTranslated(5, i) = "Execute"
        ToBeTranslated(6, i) = "Выполнение"

        Esegui_RadioButton.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 55 is filled here, and the time section that follows begins at column 56.
        ToBeTranslated(0, i) = "Find..."
        ToBeTranslated(1, i) = "Trova..."
        ToBeTranslated(2, i) = "Trouver ..."
        ToBeTranslated(3, i) = "Finden..."
        ToBeTranslated(4, i) = "Buscar..."
        ToBeTranslated(5, i) = "Procurar..."
        ToBeTranslated(6, i) = "Найти..."

        '########################
        'Sezione TIME
        '########################

        i = i + 1

        ' Column 56. Written in lower case in rows 0 to 5 and shown upper-cased: "time management"
        ' becomes "TIME MANAGEMENT".
        ToBeTranslated(0, i) = "time management"
        ToBeTranslated(1, i) = "gestione tempo"
        ToBeTranslated(2, i) = "gestion du temps"
        ToBeTranslated(3, i) = "Zeitmanagement"
        ToBeTranslated(4, i) = "gestión del tiempo"
        ToBeTranslated(5, i) = "gestão do tempo"
        ToBeTranslated(6, i) = "Управление временем"

        GroupBox4.Text = ToBeTranslated(OPZ_Linguaggio, i).ToUpper()
        i = i + 1

        ' Column 57, the start-time label, shown as written.
        ToBeTranslated(0, i) = "Start time:"
        ToBeTranslated(1, i) = "Esegui alle ore:"
        ToBeTranslated(2, i) = "Heure de démarrage:"
        ToBeTranslated(3, i) = "Startzeit:"
        ToBeTranslated(4, i) = "Hora de inicio:"
        ToBeTranslated(5, i) = "Hora de início:"
        ToBeTranslated(6, i) = "Время начала:"

        Label3.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Columns 58 and 59 label the two date choices, every day and one date.
        ToBeTranslated(0, i) = "Daily"
        ToBeTranslated(1, i) = "Tutti i giorni"
        ToBeTranslated(2, i) = "Chaque jour"
        ToBeTranslated(3, i) = "Jeden Tag"
        ToBeTranslated(4, i) = "Todos los días"
        ToBeTranslated(5, i) = "Todos os dias"
        ToBeTranslated(6, i) = "Каждый день"

        All_Days_RadioButton.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 59, read by Data_RadioButton.
        ToBeTranslated(0, i) = "Only on this date:"
        ToBeTranslated(1, i) = "Esclusivamente in questa data:"
        ToBeTranslated(2, i) = "Seulement à cette date:"
        ToBeTranslated(3, i) = "Nur an diesem Tag:"
        ToBeTranslated(4, i) = "Sólo en esta fecha:"
        ToBeTranslated(5, i) = "Só nesta data:"
        ToBeTranslated(6, i) = "Только в этот день:"

        Data_RadioButton.Text = ToBeTranslated(OPZ_Linguaggio, i)

        i = i + 1

        ' Column 60, read by Timer_RadioButton.
        ToBeTranslated(0, i) = "Timer mode"
        ToBeTranslated(1, i) = "Modalità timer"
        ToBeTranslated(2, i) = "Mode de minuterie"
        ToBeTranslated(3, i) = "Timer-Modus"
        ToBeTranslated(4, i) = "Modo temporizador"
        ToBeTranslated(5, i) = "Modo de temporizador"
        ToBeTranslated(6, i) = "Режим таймера"

        Timer_RadioButton.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Columns 61 to 64 hold the repeat label and the three unit choices, minutes, hours and
        ' days, read by Label4 and the MM, HH and GG buttons.
        ToBeTranslated(0, i) = "Execute every:"
        ToBeTranslated(1, i) = "Esegui ogni:"
        ToBeTranslated(2, i) = "Exécuter toutes les:"
        ToBeTranslated(3, i) = "Fahren alle:"
        ToBeTranslated(4, i) = "Ejecutar cada:"
        ToBeTranslated(5, i) = "Partem a cada:"
        ToBeTranslated(6, i) = "Выполнять каждые:"

        Label4.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ToBeTranslated(0, i) = "Minutes"
        ToBeTranslated(1, i) = "Minuti"
        ToBeTranslated(2, i) = "Minutes"
        ToBeTranslated(3, i) = "Minuten"
        ToBeTranslated(4, i) = "Minutos"
        ToBeTranslated(5, i) = "Minutos"
        ToBeTranslated(6, i) = "Минут"

        MM_RadioButton.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ToBeTranslated(0, i) = "Hours"
        ToBeTranslated(1, i) = "Ore"
        ToBeTranslated(2, i) = "Heures"
        ToBeTranslated(3, i) = "Stunden"
        ToBeTranslated(4, i) = "Horas"
        ToBeTranslated(5, i) = "Horas"
        ToBeTranslated(6, i) = "Часа"

        HH_RadioButton.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ToBeTranslated(0, i) = "Days"
        ToBeTranslated(1, i) = "Giorni"
        ToBeTranslated(2, i) = "Jours"
        ToBeTranslated(3, i) = "Tage"
        ToBeTranslated(4, i) = "Días"
        ToBeTranslated(5, i) = "Dias"
        ToBeTranslated(6, i) = "Дней"

        GG_RadioButton.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 65 is shown on Label5 exactly as written, starting with a lower-case letter in
        ' every row.
        ToBeTranslated(0, i) = "as soon as the operation is over."
        ToBeTranslated(1, i) = "appena termina l'operazione."
        ToBeTranslated(2, i) = "aussitôt que l'opération est terminée."
        ToBeTranslated(3, i) = "schnellst der Vorgang beendet ist."
        ToBeTranslated(4, i) = "tan pronto como la operación ha terminado."
        ToBeTranslated(5, i) = "logo que a operação terminou."
        ToBeTranslated(6, i) = "как только операция заканчивается."

        Label5.Text = ToBeTranslated(OPZ_Linguaggio, i)
        i = i + 1

        ' Column 66 is the longest entry of all; Sniffer_CheckBox shows it whole.
        ToBeTranslated(0, i) = "Sniffer mode: Movebot controls the appointed time for new files and only if so starts the command."
        ToBeTranslated(1, i) = "Modalità Sniffer: Movebot controlla al tempo stabilito la presenza di nuovi file e solo in caso affermativo avvia il comando."
        ToBeTranslated(2, i) = "Mode renifleur: Movebot contrôle le temps fixé pour les nouveaux fichiers et seulement si la commande commence."
        ToBeTranslated(3, i) = "Sniffer-Modus: Movebot steuert die festgesetzte Zeit für neue Dateien und nur wenn, so startet das Kommando."
        ToBeTranslated(4, i) = "Modo Sniffer: Movebot controla el tiempo señalado para los nuevos archivos y sólo si así se inicia el comando."
        ToBeTranslated(5, i) = "Modo Sniffer: Movebot controla o tempo designado para novos arquivos e somente se assim inicia o comando."
        ToBeTranslated(6, i) = "Мода Sniffer: Movebot контролирует назначенное время для новых файлов и только тогда, начинает команду."

        Sniffer_CheckBox.Text = ToBeTranslated(OPZ_Linguaggio, i)

        i = i + 1

        ' Column 67. Upper-casing turns row 6's "Контроль" into "КОНТРОЛЬ" under the current
        ' culture.
        ToBeTranslated(0, i) = "MONITOR"
        ToBeTranslated(1, i) = "MONITOR"
        ToBeTranslated(2, i) = "Contrôler"
        ToBeTranslated(3, i) = "Überwachen"
        ToBeTranslated(4, i) = "Monitorear"
        ToBeTranslated(5, i) = "Monitorar"
        ToBeTranslated(6, i) = "Контроль"

        GroupBox5.Text = ToBeTranslated(OPZ_Linguaggio, i).ToUpper()
        i = i + 1

        ' Column 68 labels the partial progress and column 69 the overall progress.
        ToBeTranslated(0, i) = "Partial steps:"
        ToBeTranslated(1, i) = "Avanzamento parziale:"
        ToBeTranslated(2, i) = "Étapes partielles:"
        ToBeTranslated(3, i) = "Teilschritte:"
        ToBeTranslated(4, i) = "Pasos parciales:"
        ToBeTranslated(5, i) = "Etapas parciais:"
        ToBeTranslated(6, i) = "Частичные меры:"
        Label_PP.Text = ToBeTranslated(OPZ_Linguaggio, i)

        i = i + 1

        ToBeTranslated(0, i) = "Overall progress:"
        ToBeTranslated(1, i) = "Avanzamento totale:"
        ToBeTranslated(2, i) = "Avancement global:"
        ToBeTranslated(3, i) = "Gesamtfortschritte:"
        ToBeTranslated(4, i) = "Progreso general:"
        ToBeTranslated(5, i) = "Progresso global:"
        ToBeTranslated(6, i) = "Общий прогресс:"
        Label_PT.Text = ToBeTranslated(OPZ_Linguaggio, i)


        i = i + 1

        ' Column 70, read by GuidaOnlineToolStripMenuItem.
        ToBeTranslated(0, i) = "Online guide"
        ToBeTranslated(1, i) = "Guida online"
        ToBeTranslated(2, i) = "Guide en ligne"
        ToBeTranslated(3, i) = "Online-Ratgeber"
        ToBeTranslated(4, i) = "Guía en línea"
        ToBeTranslated(5, i) = "Guia on-line"
        ToBeTranslated(6, i) = "Онлайн путеводитель"

        GuidaOnlineToolStripMenuItem.Text = ToBeTranslated(OPZ_Linguaggio, i)


        i = i + 1

        ' Columns 71 to 73 label the count of processed files, the speed and the file size.
        ToBeTranslated(0, i) = "Files processed:"
        ToBeTranslated(1, i) = "File elaborati:"
        ToBeTranslated(2, i) = "Fichiers traités:"
        ToBeTranslated(3, i) = "Dateien verarbeitet:"
        ToBeTranslated(4, i) = "Archivos procesados:"
        ToBeTranslated(5, i) = "Arquivos processados:"
        ToBeTranslated(6, i) = "Обработано файлов:"

        Label6.Text = ToBeTranslated(OPZ_Linguaggio, i)

        i = i + 1

        ToBeTranslated(0, i) = "Speed:"
        ToBeTranslated(1, i) = "Velocità:"
        ToBeTranslated(2, i) = "Vitesse:"
        ToBeTranslated(3, i) = "Geschwindigkeit:"
        ToBeTranslated(4, i) = "Velocidad:"
        ToBeTranslated(5, i) = "Velocidade:"
        ToBeTranslated(6, i) = "Скорость:"

        Label8.Text = ToBeTranslated(OPZ_Linguaggio, i)


        i = i + 1

        ' Column 73 is the highest column this method fills; later entries would start at 74,
        ' still far below the bound of 500.
        ToBeTranslated(0, i) = "File size:"
        ToBeTranslated(1, i) = "Dimensione file:"
        ToBeTranslated(2, i) = "Taille du fichier:"
        ToBeTranslated(3, i) = "Dateigröße:"
        ToBeTranslated(4, i) = "Tamaño del archivo:"
        ToBeTranslated(5, i) = "Tamanho do arquivo:"
        ToBeTranslated(6, i) = "Размер файла:"

        Label10.Text = ToBeTranslated(OPZ_Linguaggio, i)


        '###########################
        ' VISUALIZZAZIONE DELL'ATTUALE LINGUA
        '###########################

        Dim rsp As String = ""

        ' The argument Lingua is matched against the ZallaTia_LINGUA members, while every text
        ' above used row OPZ_Linguaggio. The name matches the texts only when each member's value
        ' equals its row. If Lingua equals no member, no Case runs and rsp keeps its initial
        ' value.
        Select Case Lingua

            Case ZallaTia.ZallaTia_LINGUA.ENG
                ' Each name is written in its own language, so the shown name does not follow the
                ' chosen row's texts.
                rsp = "English"

            Case ZallaTia.ZallaTia_LINGUA.ITA
                rsp = "Italiano"

            Case ZallaTia.ZallaTia_LINGUA.FRA
                rsp = "Français"

            Case ZallaTia.ZallaTia_LINGUA.DEU
                rsp = "Deutsch"

            Case ZallaTia.ZallaTia_LINGUA.ESP
                rsp = "Espanol"

            Case ZallaTia.ZallaTia_LINGUA.POR
                rsp = "Português"

            Case ZallaTia.ZallaTia_LINGUA.RUS
                rsp = "Русский"


        End Select

        ' The first argument is the chosen row's entry at column 17, the word for Language. For
        ' example, row 2 passes "Langue" together with rsp.
        SCRIVI_NEL_MONITOR(ToBeTranslated(OPZ_Linguaggio, 17), rsp)

    End Sub

#End Region


End Class
