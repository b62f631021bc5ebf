Public NotInheritable Class AboutBox1

    ''' <summary>
    ''' Undoes what Load set up: this form drops its topmost flag, and Form1 takes that flag back
    ''' and becomes usable again. Because this handles Closing rather than a button click, closing
    ''' from the title bar restores Form1 in the same way as OK. e.Cancel is never set, so the close
    ''' always goes ahead.
    ''' </summary>
    Private Sub AboutBox1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Dropped before Form1 is made topmost, so the main window ends up above this one as the
        ' dialog closes.
        Me.TopMost = False

        ' Form1 here is the form's default instance, the same object that Load disabled. TopMost
        ' is set to True without any saved earlier value, so Form1 is topmost after the dialog
        ' closes even if it was not before it opened.
        Form1.TopMost = True
        ' Load turned Form1 off and nothing else here turns it back on, so without this line the
        ' main window would stay disabled after the dialog is gone.
        Form1.Enabled = True

    End Sub
    ''' <summary>
    ''' Blocks Form1 by disabling it, then builds the language table and fills the title, license
    ''' heading and license box from the row picked by Form1.OPZ_Linguaggio. The steps run in that
    ''' order, so a bad language index fails after Form1 has already been disabled.
    ''' </summary>
    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Keeps the dialog above other windows, Form1 included, for as long as it is open. Closing
        ' clears this flag again.
        Me.TopMost = True

        ' Form1 gives up topmost so it cannot cover the dialog while both are on screen.
        Form1.TopMost = False
        ' While disabled, Form1 ignores mouse and keyboard input, and this is what gives the
        ' dialog its modal behaviour. Closing is the only place here that enables Form1 again.
        Form1.Enabled = False
        '--------------------------------------------------------------------
        ' TRADUZIONI PER QUESTO FORM
        '--------------------------------------------------------------------
        Dim Label(6, 2)

        'Titolo Form
        Label(0, 0) = "About..."
        ' The table is indexed as Label(language, column). Rows 0 to 6 hold English, Italian,
        ' French, German, Spanish, Portuguese and Russian, and column 0 holds the window title.
        ' Label is declared without a type, so it is an Object array and each element is treated
        ' as a string when it is read.
        Label(1, 0) = "About..."
        Label(2, 0) = "A propos de..."
        Label(3, 0) = "Ungefähr..."
        Label(4, 0) = "Acerca de..."
        Label(5, 0) = "Cerca de..."
        ' Row 6 is the last row the array can hold. A language index of 7 or more, or below 0,
        ' raises IndexOutOfRangeException at the first lookup after the table is built.
        Label(6, 0) = "Веб-сайтов..."


        'Dettagli Form
        Label(0, 1) = "License"
        ' Column 1 is the heading shown with the license body. Load adds the colon itself, so
        ' these entries carry none.
        Label(1, 1) = "Licenza"
        Label(2, 1) = "Licence"
        Label(3, 1) = "Lizenz"
        Label(4, 1) = "Licencia"
        Label(5, 1) = "Licença"
        Label(6, 1) = "Лицензия"

        'Dettagli Form
        Label(0, 2) = "Copyright (c) 2013-2077, ZallaTia - All rights reserved." & vbCrLf + vbCrLf + _
                      "Redistribution and use in source and binary forms, with or without" & vbCrLf + _
                      "modification, are permitted provided that the following conditions" & vbCrLf + _
                      "are met:" & vbCrLf + _
                      "1. Redistributions of source code must retain the above copyright " & vbCrLf + _
                      "notice, this list of conditions and the following disclaimer." & vbCrLf + _
                      "2. Redistributions in binary form must reproduce the above " & vbCrLf + _
                      "copyright notice, this list of conditions and the following " & vbCrLf + _
                      "disclaimer in the documentation and/or other materials provided " & vbCrLf + _
                      "with the distribution." & vbCrLf + _
                      "3. Neither the name of the ZALLATIA nor the names of its contributors" & vbCrLf + _
                      "may be used to endorse or promote products derived from this " & vbCrLf + _
                      "software without specific prior written permission." & vbCrLf + _
                      "" & vbCrLf + _
                      "THIS SOFTWARE IS PROVIDED BY ZallaTia ''AS IS'' AND ANY" & vbCrLf + _
                      "EXPRESS OR IMPLIED WARRANTIES, INCLUDING, BUT NOT " & vbCrLf + _
                      "LIMITED TO, THE IMPLIED WARRANTIES OF MERCHANTABILITY" & vbCrLf + _
                      "AND FITNESS FOR A PARTICULAR PURPOSE ARE DISCLAIMED. " & vbCrLf + _
                      "IN NO EVENT SHALL ZallaTia BE LIABLE FOR ANY DIRECT, " & vbCrLf + _
                      "INDIRECT, INCIDENTAL, SPECIAL, EXEMPLARY, OR " & vbCrLf + _
                      "CONSEQUENTIAL DAMAGES (INCLUDING, BUT NOT LIMITED TO, " & vbCrLf + _
                      "PROCUREMENT OF SUBSTITUTE GOODS OR SERVICES; " & vbCrLf + _
                      "LOSS OF USE, DATA, OR PROFITS; OR BUSINESS " & vbCrLf + _
                      "INTERRUPTION) HOWEVER CAUSED AND ON ANY THEORY " & vbCrLf + _
                      "OF LIABILITY, WHETHER IN CONTRACT, STRICT LIABILITY, " & vbCrLf + _
                      "OR TORT (INCLUDING NEGLIGENCE OR OTHERWISE) ARISING " & vbCrLf + _
                      "IN ANY WAY OUT OF THE USE OF THIS SOFTWARE, EVEN IF " & vbCrLf + _
                      "ADVISED OF THE POSSIBILITY OF SUCH DAMAGE."

        ' Column 2 holds the full license text, split by vbCrLf into the lines shown in
        ' TextBoxDescription. Mixing & and + does not change the result: + binds tighter than &,
        ' but every operand is a String, so both simply concatenate. From this row on, the text in
        ' parentheses is upper-cased with ToUpper, which follows the current culture. The English
        ' row 0 is not converted and keeps its mixed case.
        Label(1, 2) = ("Copyright (c) 2013-2077, ZallaTia - All rights reserved." & vbCrLf + vbCrLf + _
                      "La ridistribuzione e l'uso in forma di codice sorgente e binaria, " & vbCrLf + _
                      "con o senza modifiche, sono permesse purché siano rispettate le " & vbCrLf + _
                      "seguenti condizioni:" & vbCrLf + vbCrLf + _
                      "1. Le ridistribuzioni di codice originale devono conservare la " & vbCrLf + _
                      "nota di copyright sopra riportata, questa lista di condizioni e " & vbCrLf + _
                      "il seguente disconoscimento." & vbCrLf + _
                      "2. Le ridistribuzioni in formule binarie devono riprodurre la " & vbCrLf + _
                      "nota di copyright sopra riportata, questa lista di condizioni e " & vbCrLf + _
                      "il seguente disconoscimento nella documentazione e/o altri " & vbCrLf + _
                      "materiali forniti con la distribuzione." & vbCrLf + _
                      "3. Né il nome della ZallaTia, né i nomi dei suoi collaboratori " & vbCrLf + _
                      "possono essere utilizzati per avallare o promuovere prodotti " & vbCrLf + _
                      "derivati da questo software senza uno specifico permesso scritto." & vbCrLf + vbCrLf + _
                      "Questo software è fornito dal ZallaTia ''così com'è'' e qualsiasi " & vbCrLf + _
                      "garanzia espressa o implicita, che includa, ma che non sia " & vbCrLf + _
                      "limitata a, garanzie implicite di commerciabilità e idoneità a " & vbCrLf + _
                      "scopo particolare, viene disconosciuta. In nessun caso il " & vbCrLf + _
                      "possessore di copyright sarà ritenuto responsabile per qualsiasi " & vbCrLf + _
                      "danno diretto, indiretto, connesso, particolare, esemplare o " & vbCrLf + _
                      "conseguente (includente, ma non limitato a, approvvigionamenti di" & vbCrLf + _
                      "beni o servizi alternativi; perdita di utilità, dati o profitti; " & vbCrLf + _
                      "interruzione di affari) comunque causati e su qualsiasi ipotesi " & vbCrLf + _
                      "di responsabilità, come da contratto, responsabilità oggettiva, " & vbCrLf + _
                      "o torto (compresa negligenza o altro) derivante in qualsiasi modo" & vbCrLf + _
                      "dall'utilizzo di questo software anche se al corrente della " & vbCrLf + _
                      "possibilità di tale danno.").ToUpper()

        ' Accented letters keep their accents through ToUpper, so é becomes É, not E. The doubled
        ' apostrophes are literal text, not escapes, because only a double quote needs doubling
        ' inside a VB string.
        Label(2, 2) = ("Copyright (c) 2013-2077, ZallaTia - Tous droits réservés." & vbCrLf + vbCrLf + _
                      "Redistribution et utilisation en code source et binaire," & vbCrLf + _
                      "avec ou sans modification, sont autorisées à condition que la" & vbCrLf + _
                      "conditions suivantes:" & vbCrLf + vbCrLf + _
                      "1. Les redistributions du code original doivent conserver la" & vbCrLf + _
                      "ci-dessus notice de copyright, cette liste de conditions et" & vbCrLf + _
                      "l'avertissement suivant." & vbCrLf + _
                      "2. Les redistributions en formules binaires doivent jouer" & vbCrLf + _
                      "ci-dessus notice de copyright, cette liste de conditions et" & vbCrLf + _
                      "l'avertissement suivant dans la documentation et / ou d'autres" & vbCrLf + _
                      "matériaux fournis avec la distribution." & vbCrLf + _
                      "3. Ni le nom de ZallaTia, ni les noms de ses collaborateurs" & vbCrLf + _
                      "Ils peuvent être utilisés pour approuver ou promouvoir des produits" & vbCrLf + _
                      "dérivés de ce logiciel sans autorisation écrite spécifique." & vbCrLf + vbCrLf + _
                      "Ce logiciel est fourni par ZallaTia '' comme est '' et tout" & vbCrLf + _
                      "garantie expresse ou implicite, y compris, mais pas les deux" & vbCrLf + _
                      "limiter, les garanties de qualité marchande et d'adéquation à" & vbCrLf + _
                      "USAGE PARTICULIER. En aucun cas," & vbCrLf + _
                      "le titulaire du droit d'auteur sera responsable de tout" & vbCrLf + _
                      "directs, indirects, accessoires, spéciaux, exemplaires ou" & vbCrLf + _
                      "résultant (y compris, mais sans s'y limiter, les achats de" & vbCrLf + _
                      "produits ou services de remplacement; perte d'utilisation, " & vbCrLf + _
                      "de données ou de profits; interruption d'activité) soit la cause " & vbCrLf + _
                      "et sur toutes les hypothèses de la responsabilité, selon le " & vbCrLf + _
                      "contrat, la responsabilité stricte, ou délictuelle (y compris la" & vbCrLf + _
                      "négligence ou autre) découlant de quelque manièrel'utilisation de" & vbCrLf + _
                      "ce logiciel, même si conscient de la possibilité de tels dommages.").ToUpper()

        ' The German body also relies on ToUpper. String.ToUpper maps one character to one
        ' character, so ß stays ß instead of becoming SS, and the string keeps its length.
        Label(3, 2) = ("Copyright (c) 2013-2077, ZallaTia - Alle Rechte vorbehalten." & vbCrLf + vbCrLf + _
                      "Redistribution und in Quell- und binärer Code zu verwenden," & vbCrLf + _
                      "mit oder ohne Änderungen, sind zulässig, dass die zur " & vbCrLf + _
                      "Verfügung gestellten folgende Bedingungen:" & vbCrLf + vbCrLf + _
                      "1. Beim Weitervertrieb von Original-Code muss die behalten" & vbCrLf + _
                      "obige Copyright-Hinweis, diese Liste der Bedingungen und" & vbCrLf + _
                      "den folgenden Haftungsausschluss." & vbCrLf + _
                      "2. Weitergabe in binärer Formeln müssen spielen" & vbCrLf + _
                      "obige Copyright-Hinweis, diese Liste der Bedingungen und" & vbCrLf + _
                      "den folgenden Haftungsausschluss in der Dokumentation und/oder" & vbCrLf + _
                      "anderen Materialien mit der Verteilung zur Verfügung gestellt." & vbCrLf + _
                      "3. Weder der Name ZallaTia, noch die Namen der Mitwirkenden Sie " & vbCrLf + _
                      "können verwendet werden, um Produkte zu unterstützen oder fördern" & vbCrLf + _
                      "ohne ausdrückliche schriftliche Genehmigung von dieser " & vbCrLf + _
                      "Software abgeleitet." & vbCrLf + vbCrLf + _
                      "Diese Software wird von ZallaTia bereitgestellt '' Da ist '' und " & vbCrLf + _
                      "jeder Garantie ausdrücklich oder implizit, einschließlich, aber" & vbCrLf + _
                      "nicht beides beschränkt auf konkludente Gewährleistungen der " & vbCrLf + _
                      "Marktgängigkeit oder Eignung für bestimmten Zweck sind " & vbCrLf + _
                      "ausgeschlossen." & vbCrLf + _
                      "In keinem Fall der Urheberrechtsinhaber haftbar für direkte, " & vbCrLf + _
                      "indirekte, spezielle, exemplarische oder resultierende" & vbCrLf + _
                      "(einschließlich, aber nicht beschränkt auf, die Beschaffung " & vbCrLf + _
                      "von alternativer Waren und Dienstleistungen; Verlust der " & vbCrLf + _
                      "Nutzung, Daten oder Gewinne; Betriebsunterbrechung) jedoch " & vbCrLf + _
                      "verursacht und auf irgendwelchen Annahmen der Verantwortung," & vbCrLf + _
                      "wie pro Vertrag, Haftung, oder unerlaubter Handlung" & vbCrLf + _
                      "(einschließlich Fahrlässigkeit oder anderweitig), die sich in " & vbCrLf + _
                      "irgendeiner Weise die Verwendung dieser Software auch wenn " & vbCrLf + _
                      "bewusst die Möglichkeit solcher Schäden.").ToUpper()

        Label(4, 2) = ("Derechos de autor (c) 2013-2077, ZallaTia - Todos los derechos reservados." & vbCrLf + vbCrLf + _
                      "La redistribución y uso en formatos fuente y el código binario," & vbCrLf + _
                      "con o sin modificaciones, están permitidos siempre que la" & vbCrLf + _
                      "las siguientes condiciones:" & vbCrLf + vbCrLf + _
                      "1. Las redistribuciones del código original deben conservar la" & vbCrLf + _
                      "aviso de copyright anterior, esta lista de condiciones y" & vbCrLf + _
                      "la siguiente renuncia." & vbCrLf + _
                      "2. Las redistribuciones en las fórmulas binarias deben jugar" & vbCrLf + _
                      "aviso de copyright anterior, esta lista de condiciones y" & vbCrLf + _
                      "la siguiente renuncia en la documentación y / u otro" & vbCrLf + _
                      "materiales proporcionados con la distribución." & vbCrLf + _
                      "3. Ni el nombre de ZallaTia, ni los nombres de sus colaboradores" & vbCrLf + _
                      "Pueden ser utilizados para respaldar o promocionar productos" & vbCrLf + _
                      "derivados de este software sin el permiso por escrito." & vbCrLf + vbCrLf + _
                      "Este software es proporcionado por ZallaTia '' tal cual '' y " & vbCrLf + _
                      "cualquier garantía expresa o implícita, incluyendo, pero no tanto" & vbCrLf + _
                      "limitarse a, las garantías de comerciabilidad e idoneidad para" & vbCrLf + _
                      "un propósito particular, ES RECHAZADA. En ningún caso el titular " & vbCrLf + _
                      "de los derechos de autor será responsable de cualquier directos," & vbCrLf + _
                      "indirectos, incidentales, especiales, ejemplares o resultante " & vbCrLf + _
                      "(incluyendo, pero no limitado a, la adquisición de bienes o " & vbCrLf + _
                      "servicios alternativos; pérdida de uso, datos o beneficios;" & vbCrLf + _
                      "interrupción del negocio) sin importar la causa y en cualquier " & vbCrLf + _
                      "supuesto de la responsabilidad, según el contrato, " & vbCrLf + _
                      "responsabilidad estricta, o agravio (incluyendo negligencia o de" & vbCrLf + _
                      "otra manera) que surjan de cualquier manera el uso de este software" & vbCrLf + _
                      "incluso si consciente de la posibilidad de tales daños.").ToUpper()

        ' ChrW(&H200B) adds the Unicode zero-width space, two at each of two places. These
        ' characters do not show in the text box, pass through ToUpper unchanged, and stay in the
        ' text if a user copies it.
        Label(5, 2) = ("Copyright (c) 2013-2077, ZallaTia - Todos os direitos reservados." & vbCrLf + vbCrLf + _
                      "Redistribuição e uso na fonte e código binário," & vbCrLf + _
                      "com ou sem modificação, são permitidas desde que o" & vbCrLf + _
                      "seguintes condições:" & vbCrLf + vbCrLf + _
                      "1. A redistribuição do código original deve manter o" & vbCrLf + _
                      "acima aviso de copyright, esta lista de condições e" & vbCrLf + _
                      "o seguinte aviso." & vbCrLf + _
                      "2. As redistribuições em fórmulas binários deve jogar" & vbCrLf + _
                      "acima aviso de copyright, esta lista de condições e" & vbCrLf + _
                      "a seguinte renúncia na documentação e / ou outros" & vbCrLf + _
                      "materiais fornecidos com a distribuição." & vbCrLf + _
                      "3. Nem o nome da ZallaTia, nem os nomes de seus colaboradores" & vbCrLf + _
                      "Eles podem ser usados " & ChrW(&H200B) & ChrW(&H200B) & "para endossar ou promover produtos" & vbCrLf + _
                      "derivados deste software sem permissão específica por escrito." & vbCrLf + vbCrLf + _
                      "Este software é fornecido pela ZallaTia '' como '' e qualquer" & vbCrLf + _
                      "garantia expressa ou implícita, incluindo, mas não ambos" & vbCrLf + _
                      "limitado a, garantias de comercialização e adequação implícita " & vbCrLf + _
                      "para finalidade específica são excluídas. Em nenhum caso" & vbCrLf + _
                      "detentor dos direitos autorais será responsável por qualquer" & vbCrLf + _
                      "diretos, indiretos, incidentais, especiais, exemplares ou" & vbCrLf + _
                      "resultante (incluindo, mas não limitado a, aquisição de" & vbCrLf + _
                      "bens ou serviços alternativos; perda de uso, dados ou lucros;" & vbCrLf + _
                      "interrupção de negócios) causados " & ChrW(&H200B) & ChrW(&H200B) & "em quaisquer suposições" & vbCrLf + _
                      "de responsabilidade, como por contrato, responsabilidade objetiva," & vbCrLf + _
                      "ou ato ilícito (incluindo negligência ou não) decorrentes de " & vbCrLf + _
                      "qualquer forma a utilização deste software, mesmo se ciente do" & vbCrLf + _
                      "possibilidade de tais danos.").ToUpper()

        ' ToUpper converts Cyrillic letters as well as Latin ones, so the Russian body appears in
        ' capitals like the other translated rows.
        Label(6, 2) = ("Copyright (с) 2013-2077, ZallaTia - Все права защищены." & vbCrLf + vbCrLf + _
                      "Перераспределение и использование в исходной и двоичного кода," & vbCrLf + _
                      "с модификацией или без нее, разрешается только при условии, что" & vbCrLf + _
                      "следующие условия:" & vbCrLf + vbCrLf + _
                      "1. Распространения оригинального кода должны быть сохранены" & vbCrLf + _
                      "выше уведомление об авторском праве, этот список условий и" & vbCrLf + _
                      "следующий отказ от ответственности." & vbCrLf + _
                      "2. Распространение в бинарной формулах должны играть" & vbCrLf + _
                      "выше уведомление об авторском праве, этот список условий и" & vbCrLf + _
                      "следующий отказ от ответственности в документации и / или других" & vbCrLf + _
                      "материалы, предоставленные с распределением." & vbCrLf + _
                      "3. Ни название ZallaTia, ни имена его участников" & vbCrLf + _
                      "Они могут быть использованы для поддержки или продвижения продуктов" & vbCrLf + _
                      "полученные из этого программного обеспечения, без специального " & vbCrLf + _
                      "письменного разрешения." & vbCrLf + vbCrLf + _
                      "Это программное обеспечение предоставляется ZallaTia '' как есть '' " & vbCrLf + _
                      "и любой гарантии явно выраженных или подразумеваемых, " & vbCrLf + _
                      "включая, но не оба ограничиваясь, подразумеваемые гарантии " & vbCrLf + _
                      "коммерческой ценности и пригодности для специфическим целям. " & vbCrLf + _
                      "Ни в коем случае владелец авторских прав будет нести " & vbCrLf + _
                      "ответственность за любые прямые, косвенные, СЛУЧАЙНЫЙ, " & vbCrLf + _
                      "показательными или в результате чего (в том числе, " & vbCrLf + _
                      "но не ограничиваясь ими, закупки альтернативных товаров или " & vbCrLf + _
                      "услуг; невозможностью использования, потерей данных или прибыли;" & vbCrLf + _
                      "прерывание бизнеса), однако вызвал и на каких-либо предположений" & vbCrLf + _
                      "ответственности, в соответствии с контрактом, строгой " & vbCrLf + _
                      "ответственности, или гражданское правонарушение (включая " & vbCrLf + _
                      "халатность или иным образом), возникающие в любом случае" & vbCrLf + _
                      "использование этого программного обеспечения, даже если " & vbCrLf + _
                      "осведомлен о возможность такого ущерба.").ToUpper()

        'Scelgo il testo in base alla lingua scelta
        Dim sTitolo As String = Label(Form1.OPZ_Linguaggio, 0)
        ' String.Format with no arguments still parses the text, so a brace in any column-0 entry
        ' would raise a FormatException. The current entries contain none.
        Me.Text = String.Format(sTitolo)
        ' The product name is not translated. It joins the assembly's Description and CompanyName
        ' from My.Application.Info with a dash, so an empty attribute leaves a bare dash at one
        ' end.
        Me.LabelProductName.Text = My.Application.Info.Description + " - " + My.Application.Info.CompanyName
        Me.LabelVersion.Text = String.Format("Versione {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = " © 2013 - 2077"
        ' Column 1 plus a colon. For example, with OPZ_Linguaggio = 3 this label reads Lizenz:.
        Me.LabelCompanyName.Text = Label(Form1.OPZ_Linguaggio, 1) & ":"
        ' The chosen row's full license body goes into the text box in one assignment. Because
        ' Label is an Object array, the element is converted to String here, which works only with
        ' Option Strict Off.
        Me.TextBoxDescription.Text = Label(Form1.OPZ_Linguaggio, 2)

    End Sub
    ''' <summary>
    ''' Me.Close raises Closing, which restores Form1, so the button needs no cleanup of its own.
    ''' The dialog is not kept open or reused, and each new showing runs Load again and rebuilds the
    ''' table.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
