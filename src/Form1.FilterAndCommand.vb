' Reacts to Form1's filter and command controls. The common-types radio button and the category
' checkboxes pass through GESTISCI_ESTENSIONI_COMMON and then log the current extension list. The
' command radio buttons store a numeric code string in JOB_Comando_Da_Eseguire. Two buttons save
' the custom list or open the executable's folder. Every handler builds a local string table with
' seven language rows and picks its row with OPZ_Linguaggio, so that value must stay between 0 and
' 6. JOB_Estensioni_Personalizzate mirrors TextBox1, Donkey_for_Sound_at_Start gates both click
' sounds and message boxes, and all feedback goes through SCRIVI_NEL_MONITOR as a title and detail
' pair.
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Media 'lo Spazio dei nomi System.Media contiene classi utili per la riproduzione di file audio.

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on both checking and unchecking SF_common. Checking switches the extension mode to "8",
    ''' shows the stored custom list read-only in TextBox1, lets GESTISCI_ESTENSIONI_COMMON
    ''' recompute, and logs either the list or a prompt. Unchecking only plays the sound and
    ''' disables TextBox1.
    ''' </summary>
    Private Sub SF_common_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF_common.CheckedChanged
        Dim LingueCounter As Integer = 0
        ' Upper bounds are inclusive in VB, so this table is 7 language rows by 4 message columns;
        ' MultiLingua(OPZ_Linguaggio, 3) is the empty-filter notice in the chosen language.
        Dim MultiLingua(6, 3) As String '1=array multidimensionale

        LingueCounter = 0 'mette indice a 0
        '***ITALIANO
        MultiLingua(0, LingueCounter) = "Common file types" : MultiLingua(1, LingueCounter) = "Tipi di file comuni"
        MultiLingua(2, LingueCounter) = "Types de fichiers courants" : MultiLingua(3, LingueCounter) = "Häufige Dateitypen"
        MultiLingua(4, LingueCounter) = "Tipos de archivos comunes" : MultiLingua(5, LingueCounter) = "Tipos de arquivos comuns"
        MultiLingua(6, LingueCounter) = "Общие типы файлов"

        LingueCounter = 1 'mette indice a 1
        '***ITALIANO
        MultiLingua(0, LingueCounter) = "Select a type" : MultiLingua(1, LingueCounter) = "Selezionare una tipologia"
        MultiLingua(2, LingueCounter) = "Sélectionnez un type" : MultiLingua(3, LingueCounter) = "Wählen Sie einen Typ"
        MultiLingua(4, LingueCounter) = "Seleccione un tipo" : MultiLingua(5, LingueCounter) = "Selecione um tipo"
        MultiLingua(6, LingueCounter) = "Выберите тип"

        LingueCounter = 2 'mette indice a 2
        '***ITALIANO
        MultiLingua(0, LingueCounter) = "Information" : MultiLingua(1, LingueCounter) = "Informazione"
        MultiLingua(2, LingueCounter) = "Information" : MultiLingua(3, LingueCounter) = "Informationen"
        MultiLingua(4, LingueCounter) = "Información" : MultiLingua(5, LingueCounter) = "Informações"
        MultiLingua(6, LingueCounter) = "Информация"

        LingueCounter = 3 'mette indice a 3
        '***ITALIANO
        MultiLingua(0, LingueCounter) = "If you do not set no extension, no filter is applied. (*.*)"
        MultiLingua(1, LingueCounter) = "Se non viene impostata nessuna estensione, non viene applicato nessun filtro. (*.*)"
        MultiLingua(2, LingueCounter) = "Si vous ne définissez pas sans extension, aucun filtre n’est appliqué. (*.*)"
        MultiLingua(3, LingueCounter) = "Wenn Sie keine Verlängerung nicht festlegen, wird kein Filter angewendet. (*.*)"
        MultiLingua(4, LingueCounter) = "Si no se define ninguna extensión, no se aplica ningún filtro. (*.*)"
        MultiLingua(5, LingueCounter) = "Se você não definir nenhuma extensão, nenhum filtro é aplicado. (*.*)"
        MultiLingua(6, LingueCounter) = "Если не задано ни одно из расширений, фильтр не применяется. (*.*)"

        'sul Thread UI dire a Form se check del rad giusto è attivato >>> poi Form trova quella ch'è attiva fra TUTTE e dirà che è attiva
        If Donkey_for_Sound_at_Start = True And SF_common.Checked = True Then MessageBox.Show(MultiLingua(OPZ_Linguaggio, 3), MultiLingua(OPZ_Linguaggio, 2), MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' The box above shows only while Donkey_for_Sound_at_Start is True, so changes made while
        ' it is False raise neither a dialog nor a sound.
        If SF_common.Checked = False Then
            ' A radio button also raises CheckedChanged when it loses its check, so the radio
            ' click sound comes from this unchecked branch, once for each switch away from
            ' SF_common.
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_RadioButton)
            ' ReadOnly is cleared here and set again by the checked branch below, so the box is
            ' read-only while SF_common is the active choice.
            TextBox1.Enabled = False : TextBox1.ReadOnly = False

        ElseIf SF_common.Checked = True Then
            ' Panel6 is enabled and the list is shown but cannot be typed into while the
            ' common-types mode is active.
            Panel6.Enabled = True : TextBox1.ReadOnly = True : TextBox1.Enabled = True

            JOB_Modalita_Estensioni = "8" 'importante mettere sempre qui altrimenti al 1° click non prende il valore
            ' Assigning Text raises TextBox1_TextChanged when the value differs, which copies the
            ' text back into JOB_Estensioni_Personalizzate, so the field and the box end up equal;
            ' an empty list just clears the box.
            TextBox1.Text = JOB_Estensioni_Personalizzate

            ' Runs after the mode and the text are in place. The list logged below is read after
            ' this call returns, so it shows whatever value the call leaves in
            ' JOB_Estensioni_Personalizzate.
            GESTISCI_ESTENSIONI_COMMON()

            ' An empty list means no filter applies, so the detail becomes the column 1 prompt
            ' instead of a blank: in English the entry reads "Common file types" / "Select a
            ' type".
            If JOB_Estensioni_Personalizzate = "" Then
                SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 0), MultiLingua(OPZ_Linguaggio, 1))
            Else
                ' A non-empty list is logged as it stands, for example the title "Common file
                ' types" with the user's extension text as detail.
                SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 0), JOB_Estensioni_Personalizzate)
            End If

        End If
    End Sub

    ''' <summary>
    ''' The eight category checkbox handlers all share one order of steps. Each recomputes through
    ''' GESTISCI_ESTENSIONI_COMMON, plays the checkbox sound when enabled, then logs a "(+)" title
    ''' if the box became checked or a "(-)" title if it was cleared, with the custom list as
    ''' detail.
    ''' </summary>
    Private Sub SF_audio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF_audio.CheckedChanged
        GESTISCI_ESTENSIONI_COMMON()
        ' The sound follows the recomputation, so a slow recomputation delays the click feedback.
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_CheckBox)

        Dim CounterMyLanguages As Integer = 0
        ' Seven languages by two states: column 0 holds the "(+)" text used when checked, and
        ' column 1 holds the "(-)" text used when cleared.
        Dim MultiLingua(6, 1) As String '1=vettore
        'QUANDO CAMBI, NON MEMORIZZA LO STATUS > DEVI RIPREMERE IL PULSANTE
        CounterMyLanguages = 0 'mette indice a 0
        '***ITALIANO
        MultiLingua(0, CounterMyLanguages) = "(+) Common file types Audio"
        MultiLingua(1, CounterMyLanguages) = "(+) Tipi di file comuni Audio"
        MultiLingua(2, CounterMyLanguages) = "(+) Types de fichiers courants Audio"
        MultiLingua(3, CounterMyLanguages) = "(+) Häufige Dateitypen Audio"
        MultiLingua(4, CounterMyLanguages) = "(+) Tipos de archivos comunes Audio"
        MultiLingua(5, CounterMyLanguages) = "(+) Tipos de arquivos comuns Áudio"
        MultiLingua(6, CounterMyLanguages) = "(+) Общие типы файлов Аудио"

        CounterMyLanguages = CounterMyLanguages + 1 'mette indice a 1
        '***ITALIANO
        MultiLingua(0, CounterMyLanguages) = "(-) Common file types Audio"
        MultiLingua(1, CounterMyLanguages) = "(-) Tipi di file comuni Audio"
        MultiLingua(2, CounterMyLanguages) = "(-) Types de fichiers courants Audio"
        MultiLingua(3, CounterMyLanguages) = "(-) Häufige Dateitypen Audio"
        MultiLingua(4, CounterMyLanguages) = "(-) Tipos de archivos comunes Audio"
        MultiLingua(5, CounterMyLanguages) = "(-) Tipos de arquivos comuns Áudio"
        MultiLingua(6, CounterMyLanguages) = "(-) Общие типы файлов Аудио"

        ' sender is typed Object, so .Checked is resolved at run time against the checkbox that
        ' raised the event, here SF_audio.
        If sender.Checked = True Then
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 0), JOB_Estensioni_Personalizzate)
        Else
            ' The list is logged in both states, so the detail shows the extension list as it
            ' stands right after the box is cleared.
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 1), JOB_Estensioni_Personalizzate)
        End If
    End Sub

    ''' <summary>
    ''' Compressed-files category, with the same steps as the audio handler.
    ''' </summary>
    Private Sub SF_compressi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF_compressi.CheckedChanged
        GESTISCI_ESTENSIONI_COMMON()
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_CheckBox)

        Dim LanguageCounter As Integer = 0
        Dim MultiLingua(6, 1) As String

        'QUANDO CAMBI, NON MEMORIZZA LO STATUS > DEVI RIPREMERE IL PULSANTE
        LanguageCounter = 0 'mette indice a 0
        '***ITALIANO
        MultiLingua(0, LanguageCounter) = "(+) Common file types Compressed"
        MultiLingua(1, LanguageCounter) = "(+) Tipi di file comuni Compressi"
        MultiLingua(2, LanguageCounter) = "(+) Types de fichiers courants Comprimé"
        MultiLingua(3, LanguageCounter) = "(+) Häufige Dateitypen Komprimiert"
        MultiLingua(4, LanguageCounter) = "(+) Tipos de archivos comunes Comprimido"
        MultiLingua(5, LanguageCounter) = "(+) Tipos de arquivos comuns Comprimido"
        MultiLingua(6, LanguageCounter) = "(+) Общие типы файлов Сжатый"

        LanguageCounter = LanguageCounter + 1 'mette indice a 1 
        '***ITALIANO
        MultiLingua(0, LanguageCounter) = "(-) Common file types Compressed"
        MultiLingua(1, LanguageCounter) = "(-) Tipi di file comuni Compressi"
        MultiLingua(2, LanguageCounter) = "(-) Types de fichiers courants Comprimé"
        MultiLingua(3, LanguageCounter) = "(-) Häufige Dateitypen Komprimiert"
        MultiLingua(4, LanguageCounter) = "(-) Tipos de archivos comunes Comprimido"
        MultiLingua(5, LanguageCounter) = "(-) Tipos de arquivos comuns Comprimido"
        MultiLingua(6, LanguageCounter) = "(-) Общие типы файлов Сжатый"

        ' With OPZ_Linguaggio = 0 and the box just checked, the title is "(+) Common file types
        ' Compressed"; clearing it logs "(-) Common file types Compressed". Both carry
        ' JOB_Estensioni_Personalizzate as detail.
        If sender.Checked = True Then
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 0), JOB_Estensioni_Personalizzate)
        Else
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 1), JOB_Estensioni_Personalizzate)
        End If
    End Sub

    ''' <summary>
    ''' Video category. The filter recomputation runs before the sound and before the log entry, as
    ''' in the other category handlers.
    ''' </summary>
    Private Sub SF_video_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF_video.CheckedChanged
        GESTISCI_ESTENSIONI_COMMON()
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_CheckBox)

        Dim LanguageCounter As Integer = 0
        Dim MultiLingua(6, 1) As String

        'QUANDO CAMBI, NON MEMORIZZA LO STATUS > DEVI RIPREMERE IL PULSANTE
        LanguageCounter = 0 'mette indice a 0
        '***ITALIANO
        MultiLingua(0, LanguageCounter) = "(+) Common file types Video"
        MultiLingua(1, LanguageCounter) = "(+) Tipi di file comuni Video"
        MultiLingua(2, LanguageCounter) = "(+) Types de fichiers courants Video"
        MultiLingua(3, LanguageCounter) = "(+) Häufige Dateitypen Video"
        MultiLingua(4, LanguageCounter) = "(+) Tipos de archivos comunes Video"
        MultiLingua(5, LanguageCounter) = "(+) Tipos de arquivos comuns Video"
        MultiLingua(6, LanguageCounter) = "(+) Общие типы файлов Видео"

        LanguageCounter = LanguageCounter + 1 'mette indice a 1 
        '***ITALIANO
        MultiLingua(0, LanguageCounter) = "(-) Common file types Video"
        MultiLingua(1, LanguageCounter) = "(-) Tipi di file comuni Video"
        MultiLingua(2, LanguageCounter) = "(-) Types de fichiers courants Video"
        MultiLingua(3, LanguageCounter) = "(-) Häufige Dateitypen Video"
        MultiLingua(4, LanguageCounter) = "(-) Tipos de archivos comunes Video"
        MultiLingua(5, LanguageCounter) = "(-) Tipos de arquivos comuns Vídeo"
        MultiLingua(6, LanguageCounter) = "(-) Общие типы файлов Видео"

        ' Picks column 0 or column 1 of the chosen language row from the new state of SF_video.
        If sender.Checked = True Then
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 0), JOB_Estensioni_Personalizzate)
        Else
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 1), JOB_Estensioni_Personalizzate)
        End If
    End Sub

    ''' <summary>
    ''' Executables category; each language row carries its own translated category word in both
    ''' titles.
    ''' </summary>
    Private Sub SF_exe_sys_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF_exe_sys.CheckedChanged
        GESTISCI_ESTENSIONI_COMMON()
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_CheckBox)

        Dim LanguageCounter As Integer = 0
        Dim MultiLingua(6, 1) As String

        'QUANDO CAMBI, NON MEMORIZZA LO STATUS > DEVI RIPREMERE IL PULSANTE
        LanguageCounter = 0 'mette indice a 0
        '***ITALIANO
        MultiLingua(0, LanguageCounter) = "(+) Common file types Executables"
        MultiLingua(1, LanguageCounter) = "(+) Tipi di file comuni Eseguibili"
        MultiLingua(2, LanguageCounter) = "(+) Types de fichiers courants Exécutables"
        MultiLingua(3, LanguageCounter) = "(+) Häufige Dateitypen Executables"
        MultiLingua(4, LanguageCounter) = "(+) Tipos de archivos comunes Ejecutables"
        MultiLingua(5, LanguageCounter) = "(+) Tipos de arquivos comuns Executáveis"
        MultiLingua(6, LanguageCounter) = "(+) Общие типы файлов Исполняемые"

        LanguageCounter = LanguageCounter + 1 'mette indice a 1 
        '***ITALIANO
        MultiLingua(0, LanguageCounter) = "(-) Common file types Executables"
        MultiLingua(1, LanguageCounter) = "(-) Tipi di file comuni Eseguibili"
        MultiLingua(2, LanguageCounter) = "(-) Types de fichiers courants Exécutables"
        MultiLingua(3, LanguageCounter) = "(-) Häufige Dateitypen Executables"
        MultiLingua(4, LanguageCounter) = "(-) Tipos de archivos comunes Ejecutables"
        MultiLingua(5, LanguageCounter) = "(-) Tipos de arquivos comuns Executáveis"
        MultiLingua(6, LanguageCounter) = "(-) Общие типы файлов Исполняемые"

        ' With OPZ_Linguaggio = 1 and the box cleared, the title is the Italian "(-) Tipi di file
        ' comuni Eseguibili".
        If sender.Checked = True Then
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 0), JOB_Estensioni_Personalizzate)
        Else
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 1), JOB_Estensioni_Personalizzate)
        End If
    End Sub

    ''' <summary>
    ''' Images category; the rows follow the same language order as every other table in this file,
    ''' with row 0 English and row 6 Russian.
    ''' </summary>
    Private Sub SF_immagini_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF_immagini.CheckedChanged
        GESTISCI_ESTENSIONI_COMMON()
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_CheckBox)

        Dim CounterMyLanguages As Integer = 0
        Dim MultiLingua(6, 1) As String

        'QUANDO CAMBI, NON MEMORIZZA LO STATUS > DEVI RIPREMERE IL PULSANTE
        CounterMyLanguages = 0 'mette indice a 0
        '***ITALIANO
        MultiLingua(0, CounterMyLanguages) = "(+) Common file types Images"
        MultiLingua(1, CounterMyLanguages) = "(+) Tipi di file comuni Immagini"
        MultiLingua(2, CounterMyLanguages) = "(+) Types de fichiers courants Images"
        MultiLingua(3, CounterMyLanguages) = "(+) Häufige Dateitypen Images"
        MultiLingua(4, CounterMyLanguages) = "(+) Tipos de archivos comunes Imágenes"
        MultiLingua(5, CounterMyLanguages) = "(+) Tipos de arquivos comuns Imagens"
        MultiLingua(6, CounterMyLanguages) = "(+) Общие типы файлов Изображения"

        CounterMyLanguages = CounterMyLanguages + 1 'mette indice a 1 
        '***ITALIANO
        MultiLingua(0, CounterMyLanguages) = "(-) Common file types Images"
        MultiLingua(1, CounterMyLanguages) = "(-) Tipi di file comuni Immagini"
        MultiLingua(2, CounterMyLanguages) = "(-) Types de fichiers courants Images"
        MultiLingua(3, CounterMyLanguages) = "(-) Häufige Dateitypen Images"
        MultiLingua(4, CounterMyLanguages) = "(-) Tipos de archivos comunes Imágenes"
        MultiLingua(5, CounterMyLanguages) = "(-) Tipos de arquivos comuns Imagens"
        MultiLingua(6, CounterMyLanguages) = "(-) Общие типы файлов Изображения"

        If sender.Checked = True Then
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 0), JOB_Estensioni_Personalizzate)
        Else
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 1), JOB_Estensioni_Personalizzate)
        End If
    End Sub

    ''' <summary>
    ''' CD-DVD category; the category word is the same in every row, and only the prefix text is
    ''' translated.
    ''' </summary>
    Private Sub SF_cd_dvd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF_cd_dvd.CheckedChanged
        GESTISCI_ESTENSIONI_COMMON()
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_CheckBox)

        Dim CounterMyLanguages As Integer = 0
        Dim MultiLingua(6, 1) As String '1=vettore
        'QUANDO CAMBI, NON MEMORIZZA LO STATUS > DEVI RIPREMERE IL PULSANTE
        CounterMyLanguages = 0 'mette indice a 0
        '***ITALIANO
        MultiLingua(0, CounterMyLanguages) = "(+) Common file types CD-DVD"
        MultiLingua(1, CounterMyLanguages) = "(+) Tipi di file comuni CD-DVD"
        MultiLingua(2, CounterMyLanguages) = "(+) Types de fichiers courants CD-DVD"
        MultiLingua(3, CounterMyLanguages) = "(+) Häufige Dateitypen CD-DVD"
        MultiLingua(4, CounterMyLanguages) = "(+) Tipos de archivos comunes CD-DVD"
        MultiLingua(5, CounterMyLanguages) = "(+) Tipos de arquivos comuns CD-DVD"
        MultiLingua(6, CounterMyLanguages) = "(+) Общие типы файлов CD-DVD"

        CounterMyLanguages = CounterMyLanguages + 1 'mette indice a 1
        '***ITALIANO
        MultiLingua(0, CounterMyLanguages) = "(-) Common file types CD-DVD"
        MultiLingua(1, CounterMyLanguages) = "(-) Tipi di file comuni CD-DVD"
        MultiLingua(2, CounterMyLanguages) = "(-) Types de fichiers courants CD-DVD"
        MultiLingua(3, CounterMyLanguages) = "(-) Häufige Dateitypen CD-DVD"
        MultiLingua(4, CounterMyLanguages) = "(-) Tipos de archivos comunes CD-DVD"
        MultiLingua(5, CounterMyLanguages) = "(-) Tipos de arquivos comuns CD-DVD"
        MultiLingua(6, CounterMyLanguages) = "(-) Общие типы файлов CD-DVD"

        If sender.Checked = True Then
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 0), JOB_Estensioni_Personalizzate)
        Else
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 1), JOB_Estensioni_Personalizzate)
        End If

    End Sub

    ''' <summary>
    ''' Documents category, handled exactly like the other checkbox categories.
    ''' </summary>
    Private Sub SF_documenti_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF_documenti.CheckedChanged
        GESTISCI_ESTENSIONI_COMMON()
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_CheckBox)

        Dim CounterMyLanguages As Integer = 0
        Dim MultiLingua(6, 1) As String '1=vettore
        'QUANDO CAMBI, NON MEMORIZZA LO STATUS > DEVI RIPREMERE IL PULSANTE
        CounterMyLanguages = 0 'mette indice a 0
        '***ITALIANO
        MultiLingua(0, CounterMyLanguages) = "(+) Common file types Documents"
        MultiLingua(1, CounterMyLanguages) = "(+) Tipi di file comuni Documenti"
        MultiLingua(2, CounterMyLanguages) = "(+) Types de fichiers courants Documents"
        MultiLingua(3, CounterMyLanguages) = "(+) Häufige Dateitypen Documents"
        MultiLingua(4, CounterMyLanguages) = "(+) Tipos de archivos comunes Documentos"
        MultiLingua(5, CounterMyLanguages) = "(+) Tipos de arquivos comuns Documentos"
        MultiLingua(6, CounterMyLanguages) = "(+) Общие типы файлов Документы"

        CounterMyLanguages = CounterMyLanguages + 1 'mette indice a 1
        '***ITALIANO
        MultiLingua(0, CounterMyLanguages) = "(-) Common file types Documents"
        MultiLingua(1, CounterMyLanguages) = "(-) Tipi di file comuni Documenti"
        MultiLingua(2, CounterMyLanguages) = "(-) Types de fichiers courants Documents"
        MultiLingua(3, CounterMyLanguages) = "(-) Häufige Dateitypen Documents"
        MultiLingua(4, CounterMyLanguages) = "(-) Tipos de archivos comunes Documentos"
        MultiLingua(5, CounterMyLanguages) = "(-) Tipos de arquivos comuns Documentos"
        MultiLingua(6, CounterMyLanguages) = "(-) Общие типы файлов Документы"

        If sender.Checked = True Then
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 0), JOB_Estensioni_Personalizzate)
        Else
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 1), JOB_Estensioni_Personalizzate)
        End If
    End Sub

    ''' <summary>
    ''' Temporary-files category, handled exactly like the other checkbox categories.
    ''' </summary>
    Private Sub SF_temp_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF_temp.CheckedChanged
        GESTISCI_ESTENSIONI_COMMON()
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_CheckBox)

        Dim CounterMyLanguages As Integer = 0
        Dim MultiLingua(6, 1) As String

        'QUANDO CAMBI, NON MEMORIZZA LO STATUS > DEVI RIPREMERE IL PULSANTE
        CounterMyLanguages = 0 'mette indice a 0
        '***ITALIANO
        MultiLingua(0, CounterMyLanguages) = "(+) Common file types Temporary"
        MultiLingua(1, CounterMyLanguages) = "(+) Tipi di file comuni Temporanei"
        MultiLingua(2, CounterMyLanguages) = "(+) Types de fichiers courants Temporaire"
        MultiLingua(3, CounterMyLanguages) = "(+) Häufige Dateitypen Temporary"
        MultiLingua(4, CounterMyLanguages) = "(+) Tipos de archivos comunes Temporal"
        MultiLingua(5, CounterMyLanguages) = "(+) Tipos de arquivos comuns Temporária"
        MultiLingua(6, CounterMyLanguages) = "(+) Общие типы файлов Временное"

        CounterMyLanguages = CounterMyLanguages + 1 'mette indice a 1 
        '***ITALIANO
        MultiLingua(0, CounterMyLanguages) = "(-) Common file types Temporary"
        MultiLingua(1, CounterMyLanguages) = "(-) Tipi di file comuni Temporanei"
        MultiLingua(2, CounterMyLanguages) = "(-) Types de fichiers courants Temporaire"
        MultiLingua(3, CounterMyLanguages) = "(-) Häufige Dateitypen Temporary"
        MultiLingua(4, CounterMyLanguages) = "(-) Tipos de archivos comunes Temporal"
        MultiLingua(5, CounterMyLanguages) = "(-) Tipos de arquivos comuns Temporária"
        MultiLingua(6, CounterMyLanguages) = "(-) Общие типы файлов Временное"

        If sender.Checked = True Then
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 0), JOB_Estensioni_Personalizzate)
        Else
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 1), JOB_Estensioni_Personalizzate)
        End If
    End Sub

    ''' <summary>
    ''' Backup category; the Spanish and Russian rows translate the category word, while the other
    ''' rows keep "Backup".
    ''' </summary>
    Private Sub SF_backup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SF_backup.CheckedChanged
        GESTISCI_ESTENSIONI_COMMON()
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_CheckBox)

        Dim CounterMyLanguages As Integer = 0
        Dim MultiLingua(6, 1) As String '1=vettore
        'QUANDO CAMBI, NON MEMORIZZA LO STATUS > DEVI RIPREMERE IL PULSANTE
        CounterMyLanguages = 0 'mette indice a 0
        '***ITALIANO
        MultiLingua(0, CounterMyLanguages) = "(+) Common file types Backup"
        MultiLingua(1, CounterMyLanguages) = "(+) Tipi di file comuni Backup"
        MultiLingua(2, CounterMyLanguages) = "(+) Types de fichiers courants Backup"
        MultiLingua(3, CounterMyLanguages) = "(+) Häufige Dateitypen Backup"
        MultiLingua(4, CounterMyLanguages) = "(+) Tipos de archivos comunes Copia de seguridad"
        MultiLingua(5, CounterMyLanguages) = "(+) Tipos de arquivos comuns Backup"
        MultiLingua(6, CounterMyLanguages) = "(+) Общие типы файлов Резервное копирование"

        CounterMyLanguages = CounterMyLanguages + 1 'mette indice a 1
        '***ITALIANO
        MultiLingua(0, CounterMyLanguages) = "(-) Common file types Backup"
        MultiLingua(1, CounterMyLanguages) = "(-) Tipi di file comuni Backup"
        MultiLingua(2, CounterMyLanguages) = "(-) Types de fichiers courants Backup"
        MultiLingua(3, CounterMyLanguages) = "(-) Häufige Dateitypen Backup"
        MultiLingua(4, CounterMyLanguages) = "(-) Tipos de archivos comunes Copia de seguridad"
        MultiLingua(5, CounterMyLanguages) = "(-) Tipos de arquivos comuns Backup"
        MultiLingua(6, CounterMyLanguages) = "(-) Общие типы файлов Резервное копирование"

        If sender.Checked = True Then
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 0), JOB_Estensioni_Personalizzate)
        Else
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 1), JOB_Estensioni_Personalizzate)
        End If
    End Sub

    ''' <summary>
    ''' Saves the custom extension list through SALVA_ESTENSIONI_PERSONALIZZATE and writes a
    ''' confirmation only when that call returns True; on False nothing is logged by this handler.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)

        If SALVA_ESTENSIONI_PERSONALIZZATE() = True Then
            Dim LingueCounter As Integer = 0
            ' One message column: 7 rows by 1, read as (OPZ_Linguaggio, 0).
            Dim MultiLingua(6, 0) As String '1=array multidimensionale

            LingueCounter = 0 'mette indice a 0
            '***ITALIANO
            MultiLingua(0, LingueCounter) = "Customized list file extensions saved"
            MultiLingua(1, LingueCounter) = "Lista personalizzata estensioni dei file salvata"
            MultiLingua(2, LingueCounter) = "Liste personnalisée extensions de fichier sauvè"
            MultiLingua(3, LingueCounter) = "Benutzerdefinierte Dateierweiterungen gespeichert"
            MultiLingua(4, LingueCounter) = "Lista personalizada extensiones de archivo guardada"
            MultiLingua(5, LingueCounter) = "Lista personalizada extensões de arquivo guardada"
            MultiLingua(6, LingueCounter) = "Индивидуальные список расширений файлов сохраняется"

            ' The detail is the list that was just saved, taken from the same field that TextBox1
            ' keeps up to date.
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 0), JOB_Estensioni_Personalizzate)
        End If
    End Sub

    ''' <summary>
    ''' Keeps JOB_Estensioni_Personalizzate equal to TextBox1 after every change, whether typed or
    ''' assigned from code as in the SF_common handler. While SF_common is checked the box is
    ''' read-only, so typed edits reach the field only outside that mode.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        'memorizza ogni carattere impostato personalmente > 
        'estensione/i impostata/e dall'utente manualmente nella textbox, senza usare i pulsanti filtri disponibili
        JOB_Estensioni_Personalizzate = TextBox1.Text
    End Sub

    ''' <summary>
    ''' Each command radio button enables the settings groups and the sniffer option, then, on
    ''' becoming checked, stores its code and disables the executable path controls. The codes used
    ''' across these handlers are "2", "4", "8", "16" and "32", one per button.
    ''' </summary>
    Private Sub Copia_RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Copia_RadioButton.CheckedChanged
        ' These run before the Checked test, so the groups are enabled whenever this button
        ' changes state, checked or not.
        GroupBox1.Enabled = True : GroupBox2.Enabled = True 'i settaggi possono essere abilitati
        Sniffer_CheckBox.Enabled = True 'l'opzione sniffer può essere abilitata

        'NB: Non si possono abilitare/disabilitare i CheckBox o i RadioButton come si farebbe coi TextBox o ListBox

        If sender.Checked = False Then
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_RadioButton)
        Else
            ' The code is kept as a string. If GroupBox3.Text were "Command", the monitor title
            ' would read "Command 2", with the button's caption as detail.
            JOB_Comando_Da_Eseguire = "2"

            SCRIVI_NEL_MONITOR(GroupBox3.Text + " " + JOB_Comando_Da_Eseguire, sender.text)

            'non può ricevere un path e/o un proprio nome di file da eseguire
            EXE_TextBox.Enabled = False : Button5.Enabled = False : Button7.Enabled = False : Button8.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the Copia handler, with code "4".
    ''' </summary>
    Private Sub Taglia_RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Taglia_RadioButton.CheckedChanged
        GroupBox1.Enabled = True : GroupBox2.Enabled = True
        Sniffer_CheckBox.Enabled = True

        'NB: Non si possono abilitare/disabilitare i CheckBox o i RadioButton come si farebbe coi TextBox o ListBox

        If sender.Checked = False Then
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_RadioButton)
        Else
            JOB_Comando_Da_Eseguire = "4"

            ' The title is GroupBox3.Text followed by a space and "4"; sender.text is resolved at
            ' run time to this button's caption.
            SCRIVI_NEL_MONITOR(GroupBox3.Text + " " + JOB_Comando_Da_Eseguire, sender.text)

            'non può ricevere un path e/o un proprio nome di file da eseguire
            EXE_TextBox.Enabled = False : Button5.Enabled = False : Button7.Enabled = False : Button8.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the Copia handler, with code "8".
    ''' </summary>
    Private Sub Cestina_RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cestina_RadioButton.CheckedChanged
        GroupBox1.Enabled = True : GroupBox2.Enabled = True
        Sniffer_CheckBox.Enabled = True

        'NB: Non si possono abilitare/disabilitare i CheckBox o i RadioButton come si farebbe coi TextBox o ListBox

        If sender.Checked = False Then
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_RadioButton)
        Else
            JOB_Comando_Da_Eseguire = "8"

            SCRIVI_NEL_MONITOR(GroupBox3.Text + " " + JOB_Comando_Da_Eseguire, sender.text)

            'non può ricevere un path e/o un proprio nome di file da eseguire
            EXE_TextBox.Enabled = False : Button5.Enabled = False : Button7.Enabled = False : Button8.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same steps with code "16", but this handler leaves GroupBox1, GroupBox2 and Sniffer_CheckBox
    ''' untouched. When switching here from Esegui_RadioButton, that button's own unchecked branch
    ''' re-enables them.
    ''' </summary>
    Private Sub Elimina_RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Elimina_RadioButton.CheckedChanged


        'NB: Non si possono abilitare/disabilitare i CheckBox o i RadioButton come si farebbe coi TextBox o ListBox

        If sender.Checked = False Then
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_RadioButton)
        Else
            JOB_Comando_Da_Eseguire = "16"

            SCRIVI_NEL_MONITOR(GroupBox3.Text + " " + JOB_Comando_Da_Eseguire, sender.text)

            'non può ricevere un path e/o un proprio nome di file da eseguire
            EXE_TextBox.Enabled = False : Button5.Enabled = False : Button7.Enabled = False : Button8.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Handles the execute option. When UNLOCK_CODE equals the literal tested below, checking the
    ''' button only warns, keeps the path controls off, and leaves JOB_Comando_Da_Eseguire at its
    ''' previous value. Otherwise checking sets code "32", enables the path controls and locks the
    ''' settings groups and sniffer, and unchecking reverses that.
    ''' </summary>
    Private Sub Esegui_RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Esegui_RadioButton.CheckedChanged
        Dim LingueCounter As Integer = 0
        ' 7 rows by 3 columns: the caption, the caution text and the edition notice.
        Dim MultiLingua(6, 2) As String '1=array multidimensionale

        LingueCounter = 0 'mette indice a 0
        '***ITALIANO
        MultiLingua(0, LingueCounter) = "Information" : MultiLingua(1, LingueCounter) = "Informazione"
        MultiLingua(2, LingueCounter) = "Information" : MultiLingua(3, LingueCounter) = "Informationen"
        MultiLingua(4, LingueCounter) = "Información" : MultiLingua(5, LingueCounter) = "Informações"
        MultiLingua(6, LingueCounter) = "Информация"

        LingueCounter = 1
        '***ITALIANO
        MultiLingua(0, LingueCounter) = "This function allows you to execute any file as set by the user. Proceed with caution."
        MultiLingua(1, LingueCounter) = "Questa funzione permette di eseguire un qualsiasi file come impostato dall'utente. Procedere con attenzione."
        MultiLingua(2, LingueCounter) = "Cette fonction vous permet d’exécuter n’importe quel fichier tel que défini par l’utilisateur. Procéder avec prudence."
        MultiLingua(3, LingueCounter) = "Mit dieser Funktion können Sie jede beliebige Datei als vom Benutzer ausführen. Mit Vorsicht vorgehen."
        MultiLingua(4, LingueCounter) = "Esta función le permite ejecutar cualquier archivo según lo establecido por el usuario. Proceder con precaución."
        MultiLingua(5, LingueCounter) = "Esta função permite que você execute qualquer arquivo, conforme definido pelo usuário. Proceda com cautela."
        MultiLingua(6, LingueCounter) = "Эта функция позволяет выполнять любой файл, установленные пользователем. Продолжайте с осторожностью."

        LingueCounter = 2
        '***ITALIANO
        MultiLingua(0, LingueCounter) = "With this version you can't access this functionality. Make upgrading MVBT03 to manage the execution of the file."
        MultiLingua(1, LingueCounter) = "Con questa versione non puoi accedere a questa funzionalità. Effettua il potenziamento MVBT03 per gestire l'esecuzione dei file."
        MultiLingua(2, LingueCounter) = "Avec cette version vous ne pouvez pas accéder à cette fonctionnalité. Faire la mise à niveau de MVBT03 pour gérer l’exécution du fichier."
        MultiLingua(3, LingueCounter) = "Mit dieser Version können Sie diese Funktionalität nicht zugreifen. Machen Sie Upgrade MVBT03 um die Ausführung der Datei zu verwalten."
        MultiLingua(4, LingueCounter) = "Con esta versión no puede acceder a esta funcionalidad. Hacer MVBT03 para gestionar la ejecución del archivo de actualización."
        MultiLingua(5, LingueCounter) = "Com esta versão você não pode acessar essa funcionalidade. Fazer MVBT03 para gerenciar a execução do arquivo de atualização."
        MultiLingua(6, LingueCounter) = "С этой версией не может получить доступ к этой функциональности. Сделайте обновление MVBT03 для управления выполнением файла."

        ' Both conditions must hold. When the button is being unchecked, the Else branch runs even
        ' for that edition and restores the usual state.
        If UNLOCK_CODE = "FreeHHHHHHHHHHHHHHHHHHHHHHHH Edition" And Esegui_RadioButton.Checked = True Then
            MessageBox.Show(MultiLingua(OPZ_Linguaggio, 2), MultiLingua(OPZ_Linguaggio, 0), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' The path text box and Button5, Button7 and Button8 stay disabled, and the settings
            ' groups stay usable, even though the radio button itself remains checked.
            EXE_TextBox.Enabled = False : Button5.Enabled = False : Button7.Enabled = False : Button8.Enabled = False
            GroupBox1.Enabled = True : GroupBox2.Enabled = True
            Sniffer_CheckBox.Enabled = True
        Else
            'sul Thread UI dire a Form se check del rad giusto è attivato >>> poi Form trova quella ch'è attiva fra TUTTE e dirà che è attiva
            If Donkey_for_Sound_at_Start = True And Esegui_RadioButton.Checked = True Then MessageBox.Show(MultiLingua(OPZ_Linguaggio, 1), MultiLingua(OPZ_Linguaggio, 0), MessageBoxButtons.OK, MessageBoxIcon.Information)

            'NB: Non si possono abilitare/disabilitare i CheckBox o i RadioButton come si farebbe coi TextBox o ListBox

            If sender.Checked = False Then
                ' Leaving the execute option undoes what the checked branch set, so the next
                ' command starts with the path controls off and the groups and sniffer on.
                If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_RadioButton)
                'non può ricevere un path e/o un proprio nome di file da eseguire
                EXE_TextBox.Enabled = False : Button5.Enabled = False : Button7.Enabled = False : Button8.Enabled = False
                GroupBox1.Enabled = True : GroupBox2.Enabled = True
                Sniffer_CheckBox.Enabled = True
            Else
                ' "32" continues the doubling sequence of the other command codes (2, 4, 8, 16).
                JOB_Comando_Da_Eseguire = "32"

                SCRIVI_NEL_MONITOR(GroupBox3.Text + " " + JOB_Comando_Da_Eseguire, sender.text)

                ' The path text box and its buttons are usable only in this mode, while the
                ' settings groups and the sniffer option are locked.
                EXE_TextBox.Enabled = True : Button5.Enabled = True : Button7.Enabled = True : Button8.Enabled = True
                GroupBox1.Enabled = False : GroupBox2.Enabled = False
                Sniffer_CheckBox.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the folder that contains the path in EXE_TextBox and logs it. Exceptions are caught
    ''' and reported rather than propagating out of the click handler.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)

        Dim LingueCounter As Integer = 0
        Dim MultiLingua(6, 0) As String '1=array multidimensionale

        LingueCounter = 0 'mette indice a 0
        '***ITALIANO
        MultiLingua(0, LingueCounter) = "The user opened the folder"
        MultiLingua(1, LingueCounter) = "L'utente ha aperto la cartella"
        MultiLingua(2, LingueCounter) = "L'utilisateur a ouvert le dossier"
        MultiLingua(3, LingueCounter) = "Der Benutzer öffnete den Ordner"
        MultiLingua(4, LingueCounter) = "El usuario abrió la carpeta"
        MultiLingua(5, LingueCounter) = "O usuário abriu a pasta"
        MultiLingua(6, LingueCounter) = "Пользователь откроет папку"


        Try
            Dim x As String

            ' GetDirectoryName drops the last path segment: for "C:\Tools\run.exe", x becomes
            ' "C:\Tools".
            x = IO.Path.GetDirectoryName(EXE_TextBox.Text)
            ' A directory path is handed to Process.Start. If this throws, control jumps straight
            ' to Catch and the success entry below is never written.
            Process.Start(x)

            ' x is the folder that was opened, so the log shows the directory rather than the full
            ' file path from EXE_TextBox.
            SCRIVI_NEL_MONITOR(MultiLingua(OPZ_Linguaggio, 0), x)

        Catch query As Exception

            ' TargetSite names the method that threw and becomes the monitor title; the exception
            ' message becomes the detail.
            Dim parte1 As String = query.TargetSite.ToString()
            Dim parte2 As String = query.Message

            ' The dialog appears only when OPZ_Mostra_MSG is 1, while the monitor entry below is
            ' written whatever that option is.
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(parte2, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

            SCRIVI_NEL_MONITOR(parte1, parte2)
        End Try
    End Sub


End Class
