Imports System
Imports System.IO
Imports System.Timers.Timer
Imports System.Threading
Imports System.Diagnostics
Imports Microsoft.Win32
Imports System.Management
Imports System.Security.Cryptography

''' <summary>
''' Dialog that lists seven upgrades in the language chosen on Form1. It shows an upgrade code and a
''' machine code for the chosen entry, and it can open a web page, prepare an e-mail or copy the
''' machine code. Form3_Load must run first, because it fills the TEXT_ fields, the controls and the
''' list, and it disables Form1 until Form3_Closing enables it again. Every lookup table in the
''' class takes Form1.OPZ_Linguaggio as its row index.
''' </summary>
Public Class Form3

    'TEXT TRASLATION
    Dim TEXT_Label3_Items(6) As String
    ''' <summary>
    ''' TEXT_label10 is also read by the click handlers as the title of their message boxes.
    ''' </summary>
    Dim TEXT_Me As String = ""
    ''' <summary>
    ''' Like every TEXT_ string field here, this starts empty and gets its caption only in the
    ''' Select Case of Form3_Load. The control named after the TEXT_ prefix is then given the value,
    ''' so Label2.Text comes from TEXT_label2.
    ''' </summary>
    Dim TEXT_label2 As String = ""
    ''' <summary>
    ''' Caption for Label6, the sentence about the unlock code sent in return. Each language case
    ''' assigns it.
    ''' </summary>
    Dim TEXT_label6 As String = ""
    ''' <summary>
    ''' Caption for Label7, the sentence that points to the web page method.
    ''' </summary>
    Dim TEXT_label7 As String = ""
    ''' <summary>
    ''' Caption for Label8. In every language it joins two sentences with vbNewLine, so the label
    ''' shows two lines.
    ''' </summary>
    Dim TEXT_label8 As String = ""
    ''' <summary>
    ''' Captions of the two group boxes. Each language sets them to its word for method 1 and method
    ''' 2.
    ''' </summary>
    Dim TEXT_Groupbox1 As String = ""
    Dim TEXT_Groupbox2 As String = ""
    ''' <summary>
    ''' An upper bound of 6 gives seven entries, one per upgrade. Position n here, in
    ''' TEXT_Label3_Items and in the MVBT codes all refer to the same upgrade.
    ''' </summary>
    Dim TEXT_Combobox1_Items(6) As String
    ''' <summary>
    ''' Caption for Label4, the identification label. Like TEXT_label1 below, it names one of the
    ''' two code boxes.
    ''' </summary>
    Dim TEXT_label4 As String = ""
    Dim TEXT_label1 As String = ""
    ''' <summary>
    ''' Caption for Label5, the one-line note shown under the codes.
    ''' </summary>
    Dim TEXT_label5 As String = ""
    ''' <summary>
    ''' Button1 opens the web page and Button2 prepares the e-mail, so these two captions name those
    ''' actions. Button3 is captioned from a separate table in Form3_Load, not from a field.
    ''' </summary>
    Dim TEXT_Button1 As String = ""
    Dim TEXT_Button2 As String = ""
    ''' <summary>
    ''' Multi-line instructions for Label9. The pieces are joined with vbNewLine, so each of the two
    ''' methods starts on its own line.
    ''' </summary>
    Dim TEXT_label9 As String = ""
    ''' <summary>
    ''' Caption for Label10, and the source of every message box title in the click handlers once
    ''' its colon is removed.
    ''' </summary>
    Dim TEXT_label10 As String = ""

    ''' <summary>
    ''' Fills every caption for the chosen language first, then the upgrade list, then the codes.
    ''' The click handlers read the TEXT_ fields set here, so this must have run before any of them.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Keeps this dialog above other windows while it is open. Form3_Closing sets it back to
        ' False.
        Me.TopMost = True
        ' Form1 loses TopMost and input while this dialog is open. Form3_Closing gives both back.
        Form1.TopMost = False
        Form1.Enabled = False

        ' OPZ_Linguaggio selects the language: 0 English, 1 Italian, 2 French, 3 German, 4
        ' Spanish, 5 Portuguese, 6 Russian. Every lookup table in this form uses the same row
        ' order, so the value must stay within 0 to 6. A new language needs a Case here and a row
        ' in each table.
        Select Case Form1.OPZ_Linguaggio

            ' Select Case matches by value, so Case 1 standing before Case 0 changes nothing.
            ' Every case assigns the same fields. A field left out of one case would keep its
            ' initial empty value, or Nothing for an array entry, in that language only.
            Case 1
                TEXT_Me = "Servizi aggiuntivi e potenziamenti."
                ' The first sentence invites a contribution and the second, after vbNewLine, asks
                ' for it, so Label8 shows two lines.
                TEXT_label8 = "Contribuisci anche tu al miglioramento e sviluppo di questa applicazione! " & vbNewLine & "Se stai usando MoveBOT © e sei soddisfatto, invia un piccolo riconoscimento economico per il lavoro svolto e di cui tu stai usufruendo. Grazie!"
                TEXT_label6 = "In cambio del tuo aiuto, ti verrà inviato un CODICE DI SBLOCCO che ti permetterà di utilizzare il potenziamento o servizio aggiuntivo richiesto o il prodotto completo."
                TEXT_Groupbox1 = "MODALITA' 1"
                TEXT_Groupbox2 = "MODALITA' 2"
                TEXT_label7 = "Vai al sito Web Ufficiale per ottenere i potenziamenti desiderati."
                TEXT_label2 = "Seleziona il servizio o potenziamento desiderato e invia i codici Oggetto e Contenuto tramite una email. Riceverai in risposta ulteriori istruzioni."
                ' Items 0 to 6 must keep this order in every language, because the list index
                ' picks both the Label3 text and the MVBT code. Item 6 is the entry for all
                ' upgrades together.
                TEXT_Combobox1_Items(0) = "Gestione fino a 100 cartelle di origine."
                TEXT_Combobox1_Items(1) = "Gestione completa delle estensioni dei file."
                TEXT_Combobox1_Items(2) = "Abilitazione del comando ESEGUI."
                TEXT_Combobox1_Items(3) = "Gestione completa dei timer e dei tempi."
                TEXT_Combobox1_Items(4) = "Salva/ Carica JOB personalizzato."
                TEXT_Combobox1_Items(5) = "Abilitazione di tutte le lingue supportate."
                TEXT_Combobox1_Items(6) = "Abilitazione di tutte le opzioni precedenti.(Versione Completa)."
                ' TEXT_Label3_Items(n) is the long description that Label3 shows while list item n
                ' is selected. Index 0 goes with MVBT01.
                TEXT_Label3_Items(0) = "Grazie a questo potenziamento potrai gestire fino a 100 cartelle di orgine (nella versione gratuita si ha a disposizione 1 cartella). In questo modo potrai far confluire su un unica cartella di destinazione tutti i file che ti interessano oppure cancellare o eliminare i file di tutte le 100 cartelle selezionate."
                TEXT_Label3_Items(1) = "Grazie a questo potenziamento potrai gestire completamente tutte le opzioni riguardanti le estensioni dei file. Nella versione gratuita puoi filtrare solo una estensione personalizzata oppure in automatico viene gestita la prima estensione di ogni tipologia"
                TEXT_Label3_Items(2) = "Grazie a questo potenziamento potrai eseguire qualsiasi software tra quelli installati nel tuo computer nel momento desiderato (giorno, mese, anno, orario)."
                TEXT_Label3_Items(3) = "Grazie a questo potenziamento potrai gestire completamente tutte le opzioni riguardanti il timer o i tempi. Nella versione gratuita è possibile scegliere solo ogni quanto tempo eseguire un comando."
                TEXT_Label3_Items(4) = "Grazie a questo potenziamento potrai gestire il salvataggio o il caricamento del file JOB personalizzato (ovvero un file dove vengono raccolte tutte le opzioni desiderate da eseguire), in modo da ritrovare tutte le impostazioni gia pronte."
                TEXT_Label3_Items(5) = "Grazie a questo potenziamento potrai avere il programma in tutte le lingue disponibili: Italiano, Inglese, Francese, Tedesco, Spagnolo, Portoghese, Russo. Nella versione gratuita sono disponibili solo Inglese e Italiano."
                TEXT_Label3_Items(6) = "Selezionando questa opzione otterrai il programma completo in ogni sua funzione. "
                TEXT_label4 = "CODICE IDENTIFICATIVO"
                TEXT_label1 = "CODICE PRODOTTO"
                TEXT_label5 = "Ricorda: 1 computer = 1 codice prodotto =  1 installazione di MoveBOT © 4.0."
                TEXT_Button1 = "Sito Web"
                TEXT_Button2 = "Email"


                ' Shows as four lines: the introduction, method 1, method 2 and the note about the
                ' reply.
                TEXT_label9 = "Per avere un potenziamento del programma o il programma completo, devi ottenere i relativi codici di sblocco. Per ottenere i codici di sblocco puoi procedere in due modi." & vbNewLine & " Modalità 1) Visitando il sito web e seguendo le istruzioni." & vbNewLine & " Modalità 2) Inviando un messaggio di posta elettronica." & vbNewLine & " Dopodiché verrai ricontattato direttamente all’indirizzo email da te fornito."

                ' The click handlers remove the colon with Replace, so their message boxes are
                ' titled Informazioni.
                TEXT_label10 = "Informazioni:"

            ' English texts. With OPZ_Linguaggio at 0 these captions are shown and every table
            ' lookup below takes row 0.
            Case 0
                TEXT_Me = "Additional services and upgrades."
                TEXT_label8 = "You can contribute To the improvement And development Of this application!" & vbNewLine & "If you're using MoveBOT © and you are satisfied, send a small financial rewards for their work and of which you are taking advantage. Thank you!"
                TEXT_label6 = "In return for your help, you will be sent an UNLOCK CODE which will allow you to use the upgrade or additional service required or the full product."
                TEXT_Groupbox1 = "METHOD 1"
                TEXT_Groupbox2 = "METHOD 2"
                TEXT_label7 = "Please go to the official Web site to get the upgrades you want."
                TEXT_label2 = "Select the desired service or upgrading and sends the codes Subject and Content via email. You will receive further instructions in response."
                ' English list entries, in the same order as the Italian ones. For example, index
                ' 4 is Save / Load custom JOB and goes with MVBT05.
                TEXT_Combobox1_Items(0) = "Manage up to 100 source folders."
                TEXT_Combobox1_Items(1) = "Complete management of file extensions."
                TEXT_Combobox1_Items(2) = "Enabling the RUN command."
                TEXT_Combobox1_Items(3) = "Complete management of timers and timing."
                TEXT_Combobox1_Items(4) = "Save / Load custom JOB."
                TEXT_Combobox1_Items(5) = "Enabling all supported languages."
                TEXT_Combobox1_Items(6) = "Enabling all the above options.(Full Version)."
                TEXT_Label3_Items(0) = "With this enhancement, you can manage up to 100 orgine folders (in the free version you have available 1 folder). This allows you to converge on a single target folder all the files that interest you, or delete or delete the files of all the 100 selected folders."
                TEXT_Label3_Items(1) = "With this enhancement you can fully manage all options concerning file extensions. In the free version you can filter only a custom extension or automatically is handled the first extension of each type."
                TEXT_Label3_Items(2) = "With this enhancement you can run any software from those installed in your computer at the desired time (day, month, year, time)."
                TEXT_Label3_Items(3) = "With this enhancement you can fully manage all options concerning the timer or time. In the free version you can only choose how often to run a command."
                TEXT_Label3_Items(4) = "With this enhancement you can manage saving or loading custom JOB file (a file which collects all the options you want to run), so as to find all the settings already ready."
                TEXT_Label3_Items(5) = "With this enhancement you can have the program in all available languages: Italian, English, French, German, Spanish, Portuguese, Russian. In the free version are available only English and Italian."
                TEXT_Label3_Items(6) = "By selecting this option you will receive the full program in all its functions."
                TEXT_label4 = "IDENTIFICATION CODE"
                TEXT_label1 = "PRODUCT CODE"
                TEXT_label5 = "Remember: 1 computer = 1 product code = 1 MoveBOT installation © 4.0."
                TEXT_Button1 = "Website"
                TEXT_Button2 = "Send email"
                TEXT_label9 = "To have a strengthening of the program or the complete program, you need to get the unlock codes. To get the unlock codes you can proceed in two ways." & vbNewLine & " 1) by visiting the website and following the instructions. " & vbNewLine & " 2) by sending an e-mail message." & vbNewLine & " Then you will be contacted directly to the email address you provided."
                TEXT_label10 = "Information:"

            ' French texts, row 2 of every table. GroupBox1, label7 and GroupBox2 are assigned
            ' here in a different order than in Case 1. Each is a separate field, so the order has
            ' no effect.
            Case 2
                TEXT_Me = "Services supplémentaires et mises à niveau."
                TEXT_label8 = "Vous pouvez contribuer à l'amélioration et le développement de cette application!" & vbNewLine & "Si vous utilisez MoveBOT © et vous êtes satisfait, envoyez une petite récompense financière pour leur travail et dont vous prenez avantage. Merci!"
                TEXT_label6 = "En échange de votre aide, vous recevrez un code de déverrouillage qui vous permettra d'utiliser la mise à niveau ou d'un service supplémentaire requis ou le produit complet."
                TEXT_Groupbox1 = "MÉTHODE 1"
                TEXT_label7 = "Veuillez consulter le site Web officiel pour obtenir les mises à jour souhaitées."
                TEXT_Groupbox2 = "MÉTHODE 2"
                TEXT_label2 = "Sélectionnez le service ou la mise à niveau désiré et envoie les codes Objet et contenu par courriel. Vous recevrez des instructions supplémentaires en réponse."
                TEXT_Combobox1_Items(0) = "Gérer jusqu'à 100 dossiers source."
                TEXT_Combobox1_Items(1) = "Gestion complète des extensions de fichier."
                TEXT_Combobox1_Items(2) = "Activation de la commande RUN."
                TEXT_Combobox1_Items(3) = "Gestion complète des minuteries et le calendrier."
                TEXT_Combobox1_Items(4) = "Enregistrer / Charger personnalisée JOB."
                TEXT_Combobox1_Items(5) = "Permettre à toutes les langues prises en charge."
                TEXT_Combobox1_Items(6) = "Permettre à toutes les options ci-dessus.(Version complète)."
                TEXT_Label3_Items(0) = "Grâce à cette amélioration, vous pouvez gérer jusqu'à 100 dossiers orgine (dans la version gratuite vous disposez 1 dossier). Cela vous permet de converger sur un dossier cible unique tous les fichiers qui vous intéressent, ou de supprimer ou de supprimer les fichiers de tous les 100 dossiers sélectionnés."
                TEXT_Label3_Items(1) = "Grâce à cette amélioration, vous pouvez gérer entièrement toutes les options concernant les extensions de fichier. Dans la version gratuite, vous pouvez filtrer uniquement une extension personnalisée ou automatiquement est manipulé la première extension de chaque type."
                TEXT_Label3_Items(2) = "Grâce à cette amélioration, vous pouvez exécuter un logiciel de ceux installés dans votre ordinateur à l'heure désirée (jour, mois, année, heure)."
                TEXT_Label3_Items(3) = "Grâce à cette amélioration, vous pouvez gérer entièrement toutes les options concernant la minuterie ou le temps. Dans la version gratuite, vous ne pouvez choisir la fréquence d'exécuter une commande."
                TEXT_Label3_Items(4) = "Grâce à cette amélioration, vous pouvez gérer l'épargne ou d'un fichier JOB chargement personnalisé (un fichier qui rassemble toutes les options que vous souhaitez exécuter), afin de trouver tous les paramètres déjà prêts."
                TEXT_Label3_Items(5) = "Grâce à cette amélioration, vous pouvez avoir le programme dans toutes les langues disponibles: italien, anglais, français, allemand, espagnol, portugais, russe. Dans la version gratuite sont disponibles uniquement en anglais et en italien."
                TEXT_Label3_Items(6) = "En sélectionnant cette option, vous recevrez le programme complet dans toutes ses fonctions."
                TEXT_label4 = "CODE D'IDENTIFICATION"
                TEXT_label1 = "CODE DU PRODUIT"
                TEXT_label5 = "Rappelez-vous: l'installation 1 ordinateur = 1 produit code = 1 MoveBOT © 4.0."
                TEXT_Button1 = "Site web"
                TEXT_Button2 = "Envoyer un email"
                TEXT_label9 = "Pour avoir un renforcement du programme ou le programme complet, vous devez obtenir les codes de déverrouillage. Pour obtenir les codes de déverrouillage, vous pouvez procéder de deux façons." & vbNewLine & " 1) en visitant le site Web et en suivant les instructions." & vbNewLine & " 2) en envoyant un message électronique." & vbNewLine & " Après cela, vous serez contacté directement à l'adresse e-mail que vous avez fourni."
                TEXT_label10 = "Informations:"

            ' German texts, row 3 of every table. As in the French case, the order of the
            ' assignments differs but the set of fields is the same.
            Case 3
                TEXT_Me = "Zusatzleistungen und Upgrades."
                TEXT_label8 = "Sie können zur Verbesserung und Entwicklung dieser Anwendung beitragen!" & vbNewLine & "Wenn Sie MoveBOT © verwenden und Sie sind zufrieden, eine kleine finanzielle Belohnung für ihre Arbeit senden und von denen nehmen Sie die Vorteile. Thanks!"
                TEXT_label6 = "Im Gegenzug für die Hilfe, erhalten Sie einen Freischaltcode gesendet, die Sie das Upgrade oder zusätzliche Wartung erforderlich verwenden können oder das gesamte Produkt."
                TEXT_Groupbox1 = "METHODE 1"
                TEXT_label2 = "Wählen Sie den gewünschten Dienst oder ein Upgrade und sendet die Codes Betreff und Inhalt per E-Mail. Sie werden weitere Anweisungen in Antwort erhalten."
                TEXT_Groupbox2 = "METHODE 2"
                TEXT_label7 = "Gehen Sie bitte auf der offiziellen Website um die Upgrades, die Sie wollen."
                TEXT_Combobox1_Items(0) = "Verwaltung von bis zu 100 Quellordner ."
                TEXT_Combobox1_Items(1) = "Komplette Verwaltung der Dateierweiterungen ."
                TEXT_Combobox1_Items(2) = "Aktivieren des RUN-Befehl."
                TEXT_Combobox1_Items(3) = "Komplette Verwaltung von Timern und Timing."
                TEXT_Combobox1_Items(4) = "Speichern / Laden benutzerdefinierte JOB."
                TEXT_Combobox1_Items(5) = "Vorteile für alle unterstützten Sprachen."
                TEXT_Combobox1_Items(6) = "Aktivieren Sie alle oben genannten Optionen. (Vollversion )."
                TEXT_Label3_Items(0) = "Mit dieser Erweiterung können Sie bis zu 100 orgine Ordner verwalten (in der kostenlosen Version haben Sie zur Verfügung 1 Ordner). Auf diese Weise können Sie auf einem einzigen Zielordner alle Dateien, die Sie interessieren, zu löschen oder löschen Sie die Dateien aller 100 ausgewählten Ordner zu konvergieren."
                TEXT_Label3_Items(1) = "Mit dieser Erweiterung können Sie in vollem Umfang alle Optionen verwalten Dateierweiterungen betreffen. In der kostenlosen Version können Sie nur eine benutzerdefinierte Erweiterung filtern oder wird automatisch die erste Erweiterung von jeder Art behandelt."
                TEXT_Label3_Items(2) = "Mit dieser Erweiterung können Sie eine beliebige Software von denen in Ihrem Computer zu dem gewünschten Zeitpunkt (Tag, Monat, Jahr, Zeit) installiert laufen."
                TEXT_Label3_Items(3) = "Mit dieser Erweiterung können Sie in vollem Umfang alle Optionen in Bezug auf den Timer oder die Zeit zu verwalten. In der kostenlosen Version können Sie nur wählen, wie oft ein Befehl auszuführen."
                TEXT_Label3_Items(4) = "Mit dieser Erweiterung können Sie Speichern oder Laden von benutzerdefinierten JOB-Datei verwalten (eine Datei, die alle Optionen die Sie ausführen möchten sammelt), um alle Einstellungen bereit bereits zu finden."
                TEXT_Label3_Items(5) = "Mit dieser Erweiterung können Sie das Programm in allen verfügbaren Sprachen haben: Italienisch, Englisch, Französisch, Deutsch, Spanisch, Portugiesisch, Russisch. In der kostenlosen Version sind nur verfügbar, Englisch und Italienisch."
                TEXT_Label3_Items(6) = "Durch Auswahl dieser Option werden Sie das volle Programm in all seinen Funktionen erhalten."
                TEXT_label4 = "Kennung aufgeführt"
                TEXT_label1 = "PRODUKTCODE"
                TEXT_label5 = "Denken Sie daran: 1 Computer = 1 Produkt-Code = 1 MoveBOT Installation © 4.0."
                TEXT_Button1 = "Website"
                TEXT_Button2 = "E-Mail senden"
                TEXT_label9 = "Für eine Stärkung des Programms oder das volle Programm, müssen Sie die entsprechenden Unlock-Codes erhalten. Um erhalten Unlock-Codes können Sie auf zwei Arten erfolgen." & vbNewLine & " 1) Durch den Besuch der Website und folgen Sie den Anweisungen." & vbNewLine & " 2) Durch eine E-Mail-Nachricht zu senden." & vbNewLine & " Danach werden Sie direkt an der E-Mail-Adresse kontaktiert Sie zur Verfügung gestellt."
                TEXT_label10 = "Informationen:"


            ' Spanish texts, row 4 of every table.
            Case 4
                TEXT_Me = "Actualizaciones y servicios."
                TEXT_label8 = "Puede contribuir a la mejora y desarrollo de esta aplicación!" & vbNewLine & "Si está utilizando MoveBOT © y que esté satisfecho, enviar una pequeña recompensa económica por su trabajo y de la que usted está tomando ventaja. Gracias!"
                TEXT_label6 = "A cambio de su ayuda, se le enviará un código de desbloqueo que le permitirá utilizar la actualización o servicio adicional requerido o el producto completo."
                TEXT_Groupbox1 = "MÉTODO 1"
                TEXT_label2 = "Seleccione el servicio o la mejora deseada y envía los códigos objeto y el contenido por correo electrónico. Usted recibirá instrucciones adicionales en respuesta."
                TEXT_Groupbox2 = "MÉTODO 2"
                TEXT_label7 = "Por favor visite el sitio Web oficial para obtener las actualizaciones que desee."
                TEXT_Combobox1_Items(0) = "Administrar hasta 100 carpetas de origen."
                TEXT_Combobox1_Items(1) = "Gestión completa de las extensiones de archivo."
                TEXT_Combobox1_Items(2) = "Permitiendo el comando RUN."
                TEXT_Combobox1_Items(3) = "Gestión completa de los contadores de tiempo y sincronización."
                TEXT_Combobox1_Items(4) = "Guardar / Cargar trabajo personalizado."
                TEXT_Combobox1_Items(5) = "Permitiendo a todos los idiomas soportados."
                TEXT_Combobox1_Items(6) = "Hacer posible que todas las opciones anteriores. (Versión completa)."
                TEXT_Label3_Items(0) = "Con esta mejora, se puede administrar hasta 100 carpetas orgine (en la versión libre que tiene una carpeta esté disponible 1). Esto le permite a converger en una sola carpeta de destino de todos los archivos que le interesan, o eliminar o borrar los archivos de todas las carpetas seleccionadas 100."
                TEXT_Label3_Items(1) = "Con esta mejora se puede gestionar por completo todas las opciones relativas a las extensiones de archivo. En la versión gratuita puede filtrar solamente una extensión personalizada o automática se maneja la primera extensión de cada tipo."
                TEXT_Label3_Items(2) = "Con esta mejora se puede ejecutar ningún software de los instalados en su ordenador en el momento deseado (día, mes, año, hora)."
                TEXT_Label3_Items(3) = "Con esta mejora se puede gestionar por completo todas las opciones relativas al temporizador o el tiempo. En la versión gratuita sólo se puede elegir con qué frecuencia debe ejecutar un comando."
                TEXT_Label3_Items(4) = "Con esta mejora puede administrar el ahorro o el archivo de trabajo de carga a medida (un archivo que recoge todas las opciones que desee para funcionar), con el fin de encontrar todos los ajustes ya están listos."
                TEXT_Label3_Items(5) = "Con esta mejora se puede tener el programa en todos los idiomas disponibles: Italiano, Inglés, Francés, Alemán, Español, portugués, ruso. En la versión gratuita sólo están disponibles Inglés e Italiano."
                TEXT_Label3_Items(6) = "Al seleccionar esta opción, recibirá el programa completo en todas sus funciones."
                TEXT_label4 = "CÓDIGO DE IDENTIFICACIÓN"
                TEXT_label1 = "CÓDIGO DEL PRODUCTO"
                TEXT_label5 = "Recuerde: la instalación del ordenador 1 = 1 = 1 código de producto MoveBOT © 4.0."
                TEXT_Button1 = "Página web"
                TEXT_Button2 = "Enviar Email"
                TEXT_label9 = "Para un fortalecimiento del programa o el programa completo, usted tiene que obtener los códigos de desbloqueo pertinentes. Para obtener los códigos de desbloqueo, se puede proceder de dos maneras." & vbNewLine & " 1) Al visitar el sitio web y siguiendo las instrucciones." & vbNewLine & " 2) Mediante el envío de un mensaje de correo electrónico." & vbNewLine & " Después de que usted será contactado directamente a la dirección de correo electrónico proporcionada."
                TEXT_label10 = "Información:"

            ' Portuguese texts, row 5 of every table.
            Case 5
                TEXT_Me = "Serviços adicionais e upgrades."
                TEXT_label8 = "Você pode contribuir para a melhoria e desenvolvimento desta aplicação!" & vbNewLine & "Se você estiver usando MoveBOT © e você está satisfeito, envie uma pequena recompensa financeira pelo seu trabalho e de que você está aproveitando. Thanks!"
                TEXT_label6 = "Em troca de sua ajuda, você será enviado um código de desbloqueio que lhe permitirá usar a atualização ou serviço adicional exigido ou o produto completo."
                TEXT_Groupbox1 = "MÉTODO 1"
                TEXT_label2 = "Selecione o serviço ou o melhoramento desejado e envia os códigos de assunto e conteúdo via e-mail. Você receberá mais instruções em resposta."
                TEXT_Groupbox2 = "MÉTODO 2"
                TEXT_label7 = "Acesse o site oficial para obter as atualizações que você quer."
                TEXT_Combobox1_Items(0) = "Gerenciar até 100 pastas de origem."
                TEXT_Combobox1_Items(1) = "Gestão completa de extensões de arquivo."
                TEXT_Combobox1_Items(2) = "Ativando o comando RUN."
                TEXT_Combobox1_Items(3) = "Gestão completa de temporizadores e timing."
                TEXT_Combobox1_Items(4) = "Guardar / Carregar trabalho personalizado."
                TEXT_Combobox1_Items(5) = "Permitindo que todos os idiomas suportados."
                TEXT_Combobox1_Items(6) = "Permitir que todas as opções acima. (Versão completa)."
                TEXT_Label3_Items(0) = "Com este acessório, você pode gerenciar até 100 pastas orgine (na versão gratuita você tem disponível uma pasta). Isso permite que você a convergir em uma única pasta de destino todos os arquivos de seu interesse, ou excluir ou excluir os arquivos de todos os 100 pastas selecionados."
                TEXT_Label3_Items(1) = "Com este acessório, você pode gerenciar plenamente todas as opções relativas extensões de arquivo. Na versão gratuita você pode filtrar apenas uma extensão personalizada ou automaticamente é tratado a primeira extensão de cada tipo."
                TEXT_Label3_Items(2) = "Com este acessório, você pode executar qualquer software daqueles instalado no seu computador no momento desejado (dia, mês, ano, hora)."
                TEXT_Label3_Items(3) = "Com este acessório, você pode gerenciar plenamente todas as opções relativas ao temporizador ou a hora. Na versão gratuita você só pode escolher quantas vezes para executar um comando."
                TEXT_Label3_Items(4) = "Com este acessório, você pode gerenciar a poupança ou arquivo de trabalho de carga personalizada (um arquivo que recolhe todas as opções que você deseja executar), de modo a encontrar todas as definições já pronta."
                TEXT_Label3_Items(5) = "Com este acessório, você pode ter o programa em todos os idiomas disponíveis: Italiano, Inglês, Francês, Alemão, Espanhol, Português, Russo. Na versão gratuita estão disponíveis apenas em Inglês e Italiano."
                TEXT_Label3_Items(6) = "Ao selecionar esta opção, você receberá o programa completo em todas as suas funções."
                TEXT_label4 = "Código de identificação"
                TEXT_label1 = "Código do produto"
                TEXT_label5 = "Lembre-se: 1 computador = 1 produto code = 1 MoveBOT instalação © 4.0."
                TEXT_Button1 = "Website"
                TEXT_Button2 = "Enviar e-mail"
                TEXT_label9 = "Para um reforço do programa ou o programa completo, você tem que obter os códigos de desbloqueio relevantes. Para obter códigos de desbloqueio, você pode proceder de duas maneiras." & vbNewLine & " 1) Ao visitar o web site e seguir as instruções." & vbNewLine & " 2) Ao enviar uma mensagem de e-mail." & vbNewLine & " Depois disso, você será contactado directamente para o endereço de email fornecido."
                TEXT_label10 = "Informações:"

            ' Russian texts, row 6 of every table and the highest value OPZ_Linguaggio may have.
            Case 6
                TEXT_Me = "Дополнительные услуги и обновления."
                TEXT_label8 = "Вы можете внести свой вклад в улучшение и развитие этого приложения!" & vbNewLine & "Если вы используете MoveBOT © и вы удовлетворены, отправить небольшой финансовое вознаграждение за свою работу, и из которых вы принимаете преимущество. Спасибо!"
                TEXT_label6 = "В обмен на вашу помощь, вам будет выслан код разблокировки, который позволит вам использовать обновления или дополнительные услуги, которые требуется или полную версию продукта."
                TEXT_Groupbox1 = "МЕТОД 1"
                TEXT_label2 = "Выберите нужную услугу или модернизации и отправляет коды Тема и содержание по электронной почте. Вы получите дальнейшие инструкции в ответ."
                TEXT_Groupbox2 = "МЕТОД 2"
                TEXT_label7 = "Пожалуйста, перейдите на официальный веб-узел, чтобы получить обновления, которые вы хотите."
                TEXT_Combobox1_Items(0) = "Управление до 100 исходных папок."
                TEXT_Combobox1_Items(1) = "Полное управление расширений файлов."
                TEXT_Combobox1_Items(2) = "Включение команды RUN."
                TEXT_Combobox1_Items(3) = "Полное управление таймеров и времени."
                TEXT_Combobox1_Items(4) = "Сохранение / загрузка пользовательского задания."
                TEXT_Combobox1_Items(5) = "Включение всех поддерживаемых языков."
                TEXT_Combobox1_Items(6) = "Включение всех вышеперечисленных вариантов. (Полная версия)."
                TEXT_Label3_Items(0) = "С помощью этого аксессуара можно управлять до 100 orgine папок (в бесплатной версии вы имеете в наличии 1 папку). Это позволяет сойтись на одной целевой папке все файлы, которые вас интересуют, или удалить или удалить файлы всех 100 выбранных папок."
                TEXT_Label3_Items(1) = "Благодаря этому усовершенствованию вы можете полностью управлять всеми опции, касающиеся расширения файлов. В бесплатной версии можно фильтровать только пользовательское расширение или автоматически обрабатывается первое расширение каждого типа."
                TEXT_Label3_Items(2) = "Благодаря этому усовершенствованию вы можете запускать любое программное обеспечение от тех, установленной на компьютере в нужное время (день, месяц, год, время)."
                TEXT_Label3_Items(3) = "Благодаря этому усовершенствованию вы можете полностью управлять все параметры, касающиеся таймера или времени. В бесплатной версии вы можете выбрать только то, как часто для выполнения команды."
                TEXT_Label3_Items(4) = "Благодаря этому усовершенствованию вы можете управлять сохранения или загрузки пользовательского файла задания (файл, который собирает все опции, которые вы хотите запустить), чтобы найти все настройки уже готовы."
                TEXT_Label3_Items(5) = "Благодаря этому усовершенствованию вы можете иметь программу на всех доступных языках: итальянский, английский, французский, немецкий, испанский, португальский, русский. В бесплатной версии доступны только на английском и итальянском языках."
                TEXT_Label3_Items(6) = "При выборе этой опции вы получите полную программу во всех ее функций."
                TEXT_label4 = "ИДЕНТИФИКАЦИОННЫЙ КОД"
                TEXT_label1 = "КОД ПРОДУКТА"
                TEXT_label5 = "Помните: установка 1 компьютер = 1 код продукта = 1 MoveBOT © 4.0."
                TEXT_Button1 = "Веб-сайт"
                TEXT_Button2 = "Отправить Email"
                TEXT_label9 = "Для укрепления программы или полной программе, вы должны получить соответствующие коды разблокировки. Для того, чтобы получить коды разблокировки, вы можете идти двумя путями." & vbNewLine & " 1) При посещении веб-сайта и следуя инструкциям." & vbNewLine & " 2) При отправке сообщения электронной почты." & vbNewLine & " После этого вам будет связаться непосредственно на адрес электронной почты, который вы указали."
                TEXT_label10 = "Информация:"

        End Select

        ' The designer fills ComboBox1 with the Italian list. Clearing it first keeps exactly
        ' seven items, so the index stays 0 to 6 and still matches the MVBT codes and
        ' TEXT_Label3_Items.
        ComboBox1.Items.Clear()

        ' Title bar of the dialog, from TEXT_Me.
        Me.Text = TEXT_Me
        ' Each control takes the field named after it, so Label1 shows TEXT_label1. A mismatch
        ' here would put a caption on the wrong control without any error.
        Label1.Text = TEXT_label1
        Label4.Text = TEXT_label4
        Label2.Text = TEXT_label2
        Label6.Text = TEXT_label6
        Label8.Text = TEXT_label8
        Label7.Text = TEXT_label7
        Label5.Text = TEXT_label5
        Button1.Text = TEXT_Button1
        Button2.Text = TEXT_Button2
        Label9.Text = TEXT_label9
        Label10.Text = TEXT_label10

        ' Seven rows and one column. The row is the language index, in the same order as the
        ' Select Case above.
        Dim TEXT_Buttoncopy(,) As Object = {{"Copy code"}, {"Copia codice"}, {"Copiez le code"}, {"Kopieren Sie Code"}, {"Copia el código"}, {"Copie o código"}, {"Скопируйте код"}}
        ' The row comes straight from Form1.OPZ_Linguaggio: for 3 the caption is Kopieren Sie
        ' Code. For a value above 6, no case above ran, every TEXT_ field is still empty, and this
        ' lookup throws IndexOutOfRangeException, so nothing after this line in Form3_Load runs.
        Button3.Text = TEXT_Buttoncopy(Form1.OPZ_Linguaggio, 0)

        ' The group boxes take their captions only here, after the labels and buttons. None of
        ' these assignments depends on another.
        GroupBox1.Text = TEXT_Groupbox1
        GroupBox2.Text = TEXT_Groupbox2
        ' AddRange adds the seven strings in array order, so list position n shows
        ' TEXT_Combobox1_Items(n). That position is what SelectedIndex reports to both handlers.
        ComboBox1.Items.AddRange(TEXT_Combobox1_Items)

        Label3.Text = TEXT_Label3_Items(0)

        ' After the Clear above, SelectedIndex is -1, so setting it to 0 raises
        ' SelectedIndexChanged. Its Case 0 fills Label3 and both text boxes, and the assignments
        ' around this line write the same values again. ZallaTia_CODICE_GET_SERIAL_UUID is
        ' therefore called twice on load.
        ComboBox1.SelectedIndex = 0
        TextBox2.Text = "MVBT01"
        ' TextBox1 sits under the PRODUCT CODE label and holds the machine code that the e-mail
        ' body and the copy button use. TextBox2, under the identification label, holds the MVBT
        ' upgrade code.
        TextBox1.Text = ZallaTia.ZallaTia_CODICE_GET_SERIAL_UUID(1, False)


    End Sub

    ''' <summary>
    ''' Keeps three controls in step with the list. Index n shows TEXT_Label3_Items(n) and the code
    ''' "MVBT0" followed by n + 1; for example, index 4 gives MVBT05. Any other index, such as -1 on
    ''' an empty list, changes nothing.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        'ALGORITMO PER AGGIORNARE
        Dim COD As String = ZallaTia.ZallaTia_CODICE_GET_SERIAL_UUID(1, False)

        ' COD is read before this Select, so the machine code call runs on every change of
        ' selection, even for an index that falls to Case Else. Each case writes the same three
        ' controls with values chosen by the index.
        Select Case ComboBox1.SelectedIndex

            ' Index 0, the first upgrade: description 0, code MVBT01 and the machine code.
            Case 0

                Label3.Text = TEXT_Label3_Items(0)
                TextBox2.Text = "MVBT01"
                TextBox1.Text = COD

            ' Index 1 gives description 1 and MVBT02. The code number is always the index plus
            ' one.
            Case 1

                Label3.Text = TEXT_Label3_Items(1)
                TextBox2.Text = "MVBT02"
                TextBox1.Text = COD

            Case 2

                Label3.Text = TEXT_Label3_Items(2)
                TextBox2.Text = "MVBT03"
                TextBox1.Text = COD

            ' From here on the text boxes are written before Label3. The three assignments do not
            ' depend on each other, so the order changes nothing on screen.
            Case 3

                TextBox2.Text = "MVBT04"
                TextBox1.Text = COD
                Label3.Text = TEXT_Label3_Items(3)

            Case 4

                TextBox2.Text = "MVBT05"
                TextBox1.Text = COD
                Label3.Text = TEXT_Label3_Items(4)

            Case 5

                TextBox2.Text = "MVBT06"
                TextBox1.Text = COD
                Label3.Text = TEXT_Label3_Items(5)

            ' Index 6, the entry for all upgrades together, gives MVBT07, the highest code.
            Case 6

                TextBox2.Text = "MVBT07"
                TextBox1.Text = COD
                Label3.Text = TEXT_Label3_Items(6)

            ' An index of -1, for example after the list is cleared, reaches this empty case. The
            ' three controls keep whatever they showed before.
            Case Else


        End Select

    End Sub

    ''' <summary>
    ''' Prepares the request as an e-mail. After confirmation it minimizes Form1, closes this dialog
    ''' and hands a mailto URI to the shell, which opens the default mail client with subject and
    ''' body filled in. Nothing is sent from this code.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Seven rows and one column, one row per language as in the other tables. The Object value
        ' is passed to MsgBox as the prompt text.
        Dim TEXT_Messangestart(,) As Object = {{"The message will be sent from your e-mail client."}, {"Il messaggio verrà inviato dal tuo client di posta elettronica."}, {"Le message sera envoyé de votre client de messagerie."}, {"Die Nachricht wird von Ihrem e-Mail-Client gesendet werden."}, {"Se enviará el mensaje de tu cliente de correo electrónico."}, {"A mensagem será enviada do seu cliente de e-mail."}, {"Сообщение будет отправлено от вашего клиента электронной почты."}}

        ' The mail client is started only when OK is pressed. Cancel, or closing the box, leaves
        ' everything as it was.
        If MsgBox(TEXT_Messangestart(Form1.OPZ_Linguaggio, 0), MsgBoxStyle.OkCancel, TEXT_label10.Replace(":", "")) = MsgBoxResult.Ok Then

            ' The Try covers closing the dialog, reading the machine code and starting the mail
            ' client, so a failure in any of them ends in the Catch.
            Try

                ' Form1 is minimized before the dialog closes. Closing then enables Form1 again
                ' and makes it topmost while it stays minimized.
                Form1.WindowState = FormWindowState.Minimized

                ' Close raises Closing, which gives Form1 back its input and TopMost.
                Me.Close()

                ' The query becomes "?subject=MVBT0n&body=" followed by the machine code. For
                ' index 2 the subject is MVBT03. The subject picks the upgrade and the body
                ' carries the code shown in TextBox1, so both must come from the same ZallaTia call
                ' with the same arguments.
                Dim link_mailto As String = "mailto:support@movebot.example"

                ' The body uses this fresh result, not TextBox1.Text, so an edit the user typed
                ' into TextBox1 is not carried into the mail.
                Dim codice As String = ZallaTia.ZallaTia_CODICE_GET_SERIAL_UUID(1, False)

                ' The subject number is the list index plus one: index 0 gives MVBT01 and index 6
                ' gives MVBT07. The subject is the only part that differs between the cases.
                Select Case ComboBox1.SelectedIndex

                    Case 0

                        ' Process.Start passes the URI to the shell. If no program handles mailto,
                        ' it throws, and the Catch below reports the error after the dialog is
                        ' closed.
                        Process.Start(link_mailto & "?subject=MVBT01&body=" & codice)

                        ' Writes back the values just placed in the mail, so the form holds
                        ' exactly what was sent.
                        TextBox2.Text = "MVBT01"
                        TextBox1.Text = codice

                    ' Index 1 sends subject MVBT02 with the same body as every other case.
                    Case 1

                        Process.Start(link_mailto & "?subject=MVBT02&body=" & codice)

                        TextBox2.Text = "MVBT02"
                        TextBox1.Text = codice

                    Case 2

                        Process.Start(link_mailto & "?subject=MVBT03&body=" & codice)

                        TextBox2.Text = "MVBT03"
                        TextBox1.Text = codice

                    Case 3

                        Process.Start(link_mailto & "?subject=MVBT04&body=" & codice)

                        TextBox2.Text = "MVBT04"
                        TextBox1.Text = codice

                    Case 4

                        Process.Start(link_mailto & "?subject=MVBT05&body=" & codice)

                        TextBox2.Text = "MVBT05"
                        TextBox1.Text = codice

                    Case 5

                        Process.Start(link_mailto & "?subject=MVBT06&body=" & codice)

                        TextBox2.Text = "MVBT06"
                        TextBox1.Text = codice

                    ' Index 6, the entry for all upgrades, sends MVBT07.
                    Case 6

                        Process.Start(link_mailto & "?subject=MVBT07&body=" & codice)

                        TextBox2.Text = "MVBT07"
                        TextBox1.Text = codice

                    ' For an index of -1 no mail client starts and no text changes. The dialog is
                    ' already closed and Form1 minimized all the same.
                    Case Else


                End Select

                ' Form1 is minimized a second time after the mail client has started. The first
                ' call ran before the dialog closed and Closing changed Form1.
                Form1.WindowState = FormWindowState.Minimized

            Catch ex As Exception

                ' The message shows the full exception text, stack trace included. The dialog is
                ' not shown again after the failure, and Form1 stays minimized.
                MsgBox(ex.ToString)

            End Try

        End If

    End Sub

    ''' <summary>
    ''' The link and Button1 open the same hard-coded address. LinkLabel1.Text is only displayed and
    ''' never read, so a change of address must be made in the text and in both handlers.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' The row of the inline table is the language index. The title is TEXT_label10 without its
        ' colon, so "Information:" becomes "Information".
        If MsgBox((New Object(,) {{"The page will open in your browser."}, {"La pagina verrà aperta nel tuo browser."}, {"La page s’ouvrira dans votre navigateur."}, {"Die Seite wird im Browser geöffnet."}, {"La página se abrirá en su navegador."}, {"A página será aberta em seu navegador."}, {"Страница откроется в браузере."}})(Form1.OPZ_Linguaggio, 0), MsgBoxStyle.OkCancel, TEXT_label10.Replace(":", "")) = MsgBoxResult.Ok Then

            ' Close, Process.Start and the minimize share one Try, so a failure to open the
            ' browser is shown in a message box instead of leaving the handler.
            Try

                ' Closing runs during this call, so Form1 is already enabled and topmost before
                ' the browser is started.
                Me.Close()
                ' The page opens only after this dialog is closed, which gives Form1 back.
                Process.Start("http://www.movebot.example/movebot-contribution/")
                ' Closing has just made Form1 topmost. Minimizing it keeps that window from
                ' covering the page.
                Form1.WindowState = FormWindowState.Minimized

            Catch ex As Exception

                ' ex.ToString gives the exception type, message and stack trace. The box has no
                ' title and appears after this dialog is already gone.
                MsgBox(ex.ToString)

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same confirmation and the same steps as LinkLabel1_LinkClicked.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The confirmation table is repeated inline, here, in LinkLabel1_LinkClicked and in
        ' PictureBox1_Click. A change of wording or of language rows must be made in all three.
        If MsgBox((New Object(,) {{"The page will open in your browser."}, {"La pagina verrà aperta nel tuo browser."}, {"La page s’ouvrira dans votre navigateur."}, {"Die Seite wird im Browser geöffnet."}, {"La página se abrirá en su navegador."}, {"A página será aberta em seu navegador."}, {"Страница откроется в браузере."}})(Form1.OPZ_Linguaggio, 0), MsgBoxStyle.OkCancel, TEXT_label10.Replace(":", "")) = MsgBoxResult.Ok Then

            Try

                ' Same order as the link handler: the dialog closes first, so Form3_Closing gives
                ' Form1 back before the page opens.
                Me.Close()
                Process.Start("http://www.movebot.example/movebot-contribution/")
                Form1.WindowState = FormWindowState.Minimized

            Catch ex As Exception

                MsgBox(ex.ToString)

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Copies the machine code from TextBox1, not the MVBT code. TEXT_Mex has seven language rows
    ''' and three columns: 0 is the box caption, 1 the success text, 2 the text for an empty box.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' New String(6, 2) gives bounds 0..6 and 0..2, which makes a table of 7 by 3 entries.
        Dim TEXT_Mex(,) As String = New String(6, 2) {}
    
        'CLIPBOARD
        TEXT_Mex(0, 0) = "Copy code."
        ' Row n is language n, so row 1 is Italian and row 6 Russian. Column 0, filled here, is
        ' the message box caption.
        TEXT_Mex(1, 0) = "Copia codice."
        TEXT_Mex(2, 0) = "Copiez le code."
        TEXT_Mex(3, 0) = "Kopieren Sie Code."
        TEXT_Mex(4, 0) = "Copia el código."
        TEXT_Mex(5, 0) = "Copie o código."
        TEXT_Mex(6, 0) = "Скопируйте код."

        ' Column 1, the text shown after a successful copy.
        TEXT_Mex(0, 1) = "Product code copied."
        TEXT_Mex(1, 1) = "Codice Prodotto copiato."
        TEXT_Mex(2, 1) = "Code de produit copié."
        TEXT_Mex(3, 1) = "Produkt-Code kopiert."
        TEXT_Mex(4, 1) = "Código de producto copiado."
        TEXT_Mex(5, 1) = "Código do produto copiado."
        TEXT_Mex(6, 1) = "Код продукции скопировали."

        ' Column 2, the text shown when TextBox1 is empty.
        TEXT_Mex(0, 2) = "Nothing to copy."
        TEXT_Mex(1, 2) = "Niente da copiare."
        TEXT_Mex(2, 2) = "Rien à copier."
        TEXT_Mex(3, 2) = "Nichts zu kopieren."
        TEXT_Mex(4, 2) = "No hay nada que copiar."
        TEXT_Mex(5, 2) = "Nada de copiar."
        TEXT_Mex(6, 2) = "Ничто не копировать."

        ' Clipboard.SetText throws on an empty string. An empty box must therefore be caught here
        ' and reported with the third message column.
        If TextBox1.Text <> "" Then
            ' Clear empties the clipboard of every format before the text is placed, so only the
            ' code remains.
            Clipboard.Clear()
            ' The value copied is whatever TextBox1 shows now, including any edit the user made in
            ' the box. It is not read again from ZallaTia.
            Clipboard.SetText(TextBox1.Text)
            ' The caption comes from column 0 and the text from column 1 of the row for the
            ' current language. The information icon marks a success.
            MessageBox.Show(TEXT_Mex(Form1.OPZ_Linguaggio, 1), TEXT_Mex(Form1.OPZ_Linguaggio, 0), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Only text and caption are given, so this box shows an OK button and no icon.
            MessageBox.Show(TEXT_Mex(Form1.OPZ_Linguaggio, 2), TEXT_Mex(Form1.OPZ_Linguaggio, 0))
        End If

    End Sub

    ''' <summary>
    ''' Opens the donation page after the same confirmation and the same close-and-minimize steps as
    ''' the website buttons.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        ' Third copy of the browser confirmation. The title is again TEXT_label10 without its
        ' colon, and only OK continues.
        If MsgBox((New Object(,) {{"The page will open in your browser."}, {"La pagina verrà aperta nel tuo browser."}, {"La page s’ouvrira dans votre navigateur."}, {"Die Seite wird im Browser geöffnet."}, {"La página se abrirá en su navegador."}, {"A página será aberta em seu navegador."}, {"Страница откроется в браузере."}})(Form1.OPZ_Linguaggio, 0), MsgBoxStyle.OkCancel, TEXT_label10.Replace(":", "")) = MsgBoxResult.Ok Then

            Try

                ' The dialog closes first, so Form1 is enabled again before the donation page
                ' opens.
                Me.Close()
                ' The URL goes to the shell, which opens it in the default browser. If that fails,
                ' the Catch shows the exception.
                Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
                ' Minimized after the start, as in the two website handlers, so the topmost Form1
                ' does not cover the page.
                Form1.WindowState = FormWindowState.Minimized

            Catch ex As Exception

                MsgBox(ex.ToString)

            End Try

        End If

       
    End Sub

    ''' <summary>
    ''' Undoes what Form3_Load did to Form1. It runs only when the form is closed, not when it is
    ''' hidden.
    ''' </summary>
    Private Sub Form3_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Clears the topmost state set in Form3_Load. e.Cancel is never set, so a close is never
        ' refused.
        Me.TopMost = False
        ' Form1 becomes topmost on close whatever its setting was before this dialog opened.
        Form1.TopMost = True
        ' Without this, Form1 would stay disabled after the dialog closes, because Form3_Load
        ' turned its input off.
        Form1.Enabled = True

    End Sub

End Class
