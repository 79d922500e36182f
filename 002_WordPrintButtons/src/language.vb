''' <summary>
''' Module members are shared and reachable anywhere in the namespace without the module name, so
''' callers write Getlangtext(108) directly. Every path below returns a string literal, so no lookup
''' ever returns Nothing.
''' </summary>
Module language

    ''' <summary>
    ''' A Module field, so one value is shared by the whole add-in and every caller sees the last
    ''' assignment. It starts as Nothing until something sets it.
    ''' </summary>
    Public currentstamps As String
    ''' <summary>
    ''' Looks up a text in the language stored in the settings. The setting is read on every call,
    ''' so a change of UILanguage applies from the next lookup on, with nothing to reload.
    ''' textrefnumber is passed ByRef but never assigned in this module, so the caller's variable
    ''' keeps its value, and a literal such as Getlangtext(101) is accepted.
    ''' </summary>
    Public Function Getlangtext(ByRef textrefnumber As Int32) As String
        '500 passwort 600 log-file
        Select Case serialize.mysettings.mygeneralsett.UILanguage
            ' If mysettings or mygeneralsett is Nothing when this runs, reading UILanguage throws
            ' NullReferenceException. Getlangtextnewsettings never touches the settings and does
            ' not depend on them.
            Case Settingsm.languages.xdutch
                ' The Dutch table receives the caller's variable ByRef and passes it through
                ' unchanged. Getlangtext returns whatever that table returns and adds no check of
                ' its own. So a number missing from the Dutch table comes back as "..", even when
                ' the English or German table has a text for it.
                Return Getlangtext_netherl(textrefnumber)
            Case Settingsm.languages.xgerman
                ' If this case were removed, the result would be the same, because Case Else calls
                ' the same German table. Select Case stops at the first match, so German is
                ' reached here without ever evaluating Case Else.
                Return Getlangtext_german(textrefnumber)
            Case Settingsm.languages.xenglish
                ' Only the exact value xenglish reaches the English table. For example, with that
                ' setting, Getlangtext(129) gives "Advanced Settings", while with xgerman the same
                ' call gives "Erweiterte Einstellungen".
                Return Getlangtext_english(textrefnumber)
            ' German covers every language value not listed above. The fallback works per
            ' language, not per number: a number missing from the chosen table still returns "..".
            Case Else
                ' A VB enum variable can hold any integer of its underlying type, not only the
                ' named members. A language value cast from an integer that names no member
                ' therefore ends up here and gets German, with no exception raised.
                Return Getlangtext_german(textrefnumber)
        End Select

    End Function

    ''' <summary>
    ''' Same mapping as Getlangtext, but the language comes from the argument instead of the stored
    ''' setting. The result is the same whatever is saved, so a text can be fetched in a language
    ''' other than the current one.
    ''' </summary>
    Public Function Getlangtextnewsettings(ByRef textrefnumber As Int32, uilanguage As Settingsm.languages) As String
        '500 passwort 600 log-file
        Select Case uilanguage
            ' The language is a plain ByVal argument, so the caller picks the table for each call.
            ' For example, Getlangtextnewsettings(106, xenglish) returns "Language" while the
            ' stored setting may still be German.
            Case Settingsm.languages.xdutch
                Return Getlangtext_netherl(textrefnumber)
            Case Settingsm.languages.xgerman
                Return Getlangtext_german(textrefnumber)
            Case Settingsm.languages.xenglish
                ' For example, passing 3021 with xenglish gives "German", and passing 3021 with
                ' xgerman gives "Deutsch". The number is the same; only the table that answers
                ' changes.
                Return Getlangtext_english(textrefnumber)
            ' Keep this fallback the same as in Getlangtext, so that both routes give the same
            ' text for the same language value.
            Case Else
                ' Getlangtext and this function each hold their own copy of the language Select
                ' Case. A new language needs a case in both, or the two routes return different
                ' tables for that value.
                Return Getlangtext_german(textrefnumber)
        End Select

    End Function

    ''' <summary>
    ''' Select Case checks the cases from top to bottom and takes the first match. The numbers
    ''' therefore need not be sorted: 1080 and 1081 sit after 1097 and still match. A number added a
    ''' second time would never be reached, because the earlier entry always wins.
    ''' </summary>
    Private Function Getlangtext_german(ByRef textrefnumber As Int32) As String
        'ref101...199 registriernummer etc
        '500 - 600 sonstiges 

        Select Case textrefnumber
            ' A number means the same text in all three tables. The language switch changes only
            ' which table answers, never which number is asked for, so a new text needs the same
            ' number in every table.
            Case 101
                Return "Einstellungen für alle Buttons von / nach Datei laden."
            Case 102
                Return "Einstellungen laden"
            Case 103
                Return "Einstellungen speichern unter"
            Case 104
                Return "Ihre Print-Button-ID"
            Case 105
                Return "Freischaltcode"
            Case 106
                Return "Sprache"
            Case 107
                Return "Ihre Print-Button-ID wird automatisch übertragen. Wenn Sie mehrere Lizenzen benötigen, tragen Sie bitte die weiteren Print-Button-ID's im entsprechenden Eingabefeld auf der zweiten Bestellseite manuell ein. Die Preise sind gestaffelt und werden Ihnen automatisch angezeigt. Nähere Infos auf der Bestellseite unter Mengenrabatt."
            ' In Windows Forms button and label text, an ampersand marks the next letter as the
            ' Alt access key and is not drawn itself. "&OK" shows as OK with Alt+O as its key. A
            ' literal ampersand needs "&&".
            Case 108
                Return "&OK"
            ' The ampersand makes Alt+A the access key. Each table picks its own key letter:
            ' English gives Alt+C, Dutch Alt+A.
            Case 109
                Return "&Abbrechen"
            ' 110, 173, 3001 and 3400 all return "Einstellungen". Each number is matched on its
            ' own, so editing one leaves the others unchanged.
            Case 110
                Return "Einstellungen"
            Case 111
                Return "Word Print-Button freischalten"
            Case 112
                Return "Druck Button 1 Einstellungen"
            Case 113
                Return "Druck Button 2 Einstellungen"
            ' Gaps in the 101 to 199 sequence, such as 114, 118, 120, 125, 126 and 138, have no
            ' case in this table. They return ".." like any other unknown number.
            Case 115
                Return "Dokument splitten"
            ' 116 and 117 are the even and odd page filters. 3915 and 3916 give longer texts for
            ' the same pair, but in the opposite order, odd before even.
            Case 116
                Return "Nur gerade"
            Case 117
                Return "Nur ungerade"
            ' 119 is a label without a count. 136 returns the bare word "Seiten", and 145 adds the
            ' accepted input forms, a comma list or a hyphen range.
            Case 119
                Return "Drucke Seiten"
            ' 121 to 124 name four separate print actions: envelope, label, mail merge dialog and
            ' stamp. Each is a single, self-contained caption with no leading or trailing space.
            Case 121
                Return "Kuvertdruck"
            Case 122
                Return "Etikettendruck"
            Case 123
                Return "Seriendruckdialog"
            Case 124
                Return "Stempel einfügen"
            ' 127, 128 and 130 are worded as requests to type something ("hier eingeben"). This
            ' sets them apart from the plain labels around them, and each table keeps that
            ' wording.
            Case 127
                Return "Optionalen Bedienerhinweis hier eingeben"
            Case 128
                Return "Button Beschriftung hier eingeben"
            Case 129
                Return "Erweiterte Einstellungen"
            Case 130
                Return "Optionalen Button tooltip Text hier eingeben"
            Case 131
                Return "Button entfernen"
            ' 132 ends with three dots. A caller comparing against the two-dot ".." for unknown
            ' numbers will never confuse this entry with a missing one, because the strings are
            ' not equal.
            Case 132
                Return "Verwendeter Drucker und Optionen wie Schacht, Farbe, Duplex ..."
            Case 133
                Return "Druckoption"
            ' The leading space is returned as written. 170 returns the same words without it, so
            ' the two numbers are not interchangeable where spacing matters.
            Case 134
                Return " Seite 1"
            ' 135 also starts with a space, like 134. In the English and Dutch tables, 134 has no
            ' leading space. So the spacing of this pair depends on which language is set.
            Case 135
                Return " restl. Seiten"
            Case 136
                Return "Seiten"
            Case 137
                Return "Drucker wählen"
            ' 139 and 147 form a negated pair. "Kein nächster Druckauftrag" is simply "Nächster
            ' Druckauftrag" with "Kein" in front, and each number is matched on its own.
            Case 139
                Return "Kein nächster Druckauftrag"
            Case 140
                Return "Duplex manuell"
            Case 141
                Return "Druckerdialog öffnen"
            Case 142
                Return "Direktdruck"
            Case 143
                Return "Druckvorschau öffnen"
            Case 144
                Return "Exemplare"
            ' The sample "1,5 oder 1-5" shows a comma list and a hyphen range. English 145 writes
            ' the sample with extra spaces, so the visible hint differs by language even though
            ' the number is the same.
            Case 145
                Return "Seiten (1,5 oder 1-5)"
            Case 146
                Return "Konzeptdruck"
            Case 147
                Return "Nächster Druckauftrag"
            Case 148
                Return "Dokument stempeln"
            Case 149
                Return "Button sichtbar"
            Case 150
                Return "Fehler beim öffnen"
            Case 151
                Return "Drucker nicht gefunden"
            ' 152 to 154 are parallel messages for a newly chosen printer that lacks a print
            ' option, a tray or a duplex option. Each ends with the same request to complete the
            ' choice now.
            Case 152
                Return "Sie haben mindestens einen neuen Drucker ausgewählt, aber keine Druckoption angewählt. Holen Sie dies nun bitte nach."
            Case 153
                Return "Sie haben mindestens einen neuen Drucker ausgewählt, aber keinen zugehörigen Ausgabeschacht. Holen Sie dies nun bitte nach."
            Case 154
                Return "Sie haben mindestens einen neuen Drucker ausgewählt, aber keine Duplex-Option angewählt. Holen Sie dies nun bitte nach."
            ' Only the German table has a case for 155. The English and Dutch lookups return ".."
            ' for this number.
            Case 155
                Return "Erwarte eine Pfadangabe mit Filename in der Form C:\test\settinfs.ini"
            ' 156 to 158 cover a save that failed, a load that failed, and a request for a path
            ' with sufficient rights. Each is a complete sentence with no join spaces.
            Case 156
                Return "Einstellungen konnten nicht gespeichert werden"
            Case 157
                Return "Die Datei konnte nicht geladen werden. Die Date existiert nicht, oder Sie haben für den angegebenen Pfad nicht die nötigen Zugriffsrechte."
            Case 158
                Return "Bitte geben Sie einen Pfad an, für welchen Sie die nötigen Rechte besitzen."
            Case 159
                Return "Sie haben Dokument splitten oder mehrere Seiten aus Schacht 1 gewählt. Diese Funktionen können nicht mit Seitenangaben kombiniert werden."
            ' 160 and 161 bracket a day count, but neither has a space at the join. The caller
            ' supplies both spaces: "Testzeit läuft noch" & " " & 14 & " " & "tage" reads
            ' "Testzeit läuft noch 14 tage". Without them it reads "Testzeit läuft noch14tage".
            Case 160
                Return "Testzeit läuft noch"
            Case 161
                Return "tage"
            ' 162 and 163 name the two license levels. 3052 and 3053 give the version names for
            ' the same levels, written as single words.
            Case 162
                Return "Standard lizenz"
            Case 163
                Return "Advanced lizenz"
            ' 164 starts in lower case, ends with a period and has no leading space. A name placed
            ' before it needs its own separator: "datei.ini " & 164 reads "datei.ini
            ' gespeichert.".
            Case 164
                Return "gespeichert."
            ' 165 and 166 quote the marker ">--<" as literal text. The separate entry 1070 returns
            ' "--", the same two characters without the angle brackets.
            Case 165
                Return "Dieser Drucker unterstützt keinen automatischen Duplexdruck. Wählen sie -Nur gerade- -Nur ungerade- oder über >--< diese Option ab."
            Case 166
                Return "Dieser Drucker unterstützt nur Monochromdruck. Wählen sie diese Option mit >--< ab."
            ' 170 and 171 are the short page-group labels, "Seite 1" and "Rest". The longer pair
            ' 134 and 135 carries leading spaces, so the two pairs differ in both length and
            ' spacing.
            Case 170
                Return "Seite 1"
            Case 171
                Return "Rest"
            Case 172
                Return "Standard Drucker Dialog anzeigen"
            Case 173
                Return "Einstellungen"
            ' 175 has no trailing space, while 176 starts with one. Only the left side of the
            ' count needs a separator from the caller. "Ihre Testzeit ist seit" & " " & 10 & 176
            ' reads "Ihre Testzeit ist seit 10 tagen abgelaufen...".
            Case 175
                Return "Ihre Testzeit ist seit"
            ' The delay named here is 1 second per day past the trial: 10 days late means a 10
            ' second delay. This text only states the rule; nothing in this module applies a
            ' delay.
            Case 176
                Return " tagen abgelaufen. Der Druckvorgang wird mit einer Verzögerung von 1sec/Tag gestartet. Bitte fordern Sie über das Einstellmenü eine Lizenz an."
            ' 177 is a first-person sentence for the user to confirm. It refers to the stamp
            ' function that 124 and 148 label, and is returned as one literal.
            Case 177
                Return "Ich möchte die Stempelfunktion nutzen und bestelle die Advanced Version"
            ' 180 abbreviates "Allgemein" as "Allg.". 3003 returns the full word "Allgemein", so
            ' the two numbers are not interchangeable where the short form matters.
            Case 180
                Return "Allg. Einstellungen"
            Case 181
                Return "Button"
            ' 190 and 191 separately name sorting and reverse order. 3917 to 3920 combine them
            ' into four fuller entries.
            Case 190
                Return "Sortieren"
            Case 191
                Return "Drucke in umgekehrter Reihenfolge"
            Case 195
                Return "Alle Stempel ein/ausblenden"
            ' 200 to 205 hold 1, 2, 4, 6, 8 and 16 pages per sheet, so the count cannot be
            ' computed from the case number: 203 gives 6, not 4. Code that needs the count has to
            ' keep its own list in step with these six entries.
            Case 200
                Return "1 Seite pro Blatt"
            Case 201
                Return "2 Seite pro Blatt"
            Case 202
                Return "4 Seite pro Blatt"
            Case 203
                Return "6 Seite pro Blatt"
            Case 204
                Return "8 Seite pro Blatt"
            Case 205
                Return "16 Seite pro Blatt"
            'Serienbrief
            Case 250
                ' 250 and 251 each end with a space, so a count placed between them reads
                ' "Serienbriefdruck aller 12 Datensätze ", trailing space included.
                Return "Serienbriefdruck aller "
            Case 251
                Return "Datensätze "
            ' 252 is the mail merge title without a count. It does not end with a space, unlike
            ' 250 and 251, which are built to surround a number.
            Case 252
                Return "Serienbriefdruck"

            'duplex
            Case 300
                Return "Duplex aus"
            ' In 301 to 304, the mode number in the text equals the case number minus 300: 303
            ' gives "Duplex mode 3". 305 is Word's own manual duplex and 306 the bare label, so
            ' the numbered pattern stops at 304.
            Case 301
                Return "Duplex mode 1"
            Case 302
                Return "Duplex mode 2"
            Case 303
                Return "Duplex mode 3"
            Case 304
                Return "Duplex mode 4"
            Case 305
                Return "Word manuelles Duplex"
            Case 306
                Return "Duplex"

            ' 310 is the heading, and 311 and 312 are its two choices. 3633 to 3637 cover colour
            ' again for driver settings and add "Grauskala", which has no entry in this group.
            Case 310
                Return "Farbmodus"
            Case 311
                Return "Monochrom"
            Case 312
                Return "Farbdruck"

            Case 320
                Return "Liste wird gerade geladen"
            Case 321
                ' 321 and 322 are yes/no questions ending with "?". They are complete on their own
                ' and need no text joined to them.
                Return "Die Einstellungen immer von diesem Pfad laden?"
            Case 322
                Return "Diese Einstellungen beim nächsten Start verwenden?"

            ' 400 to 403 are page scopes: first, last, even and odd. 3712 returns the heading
            ' wording "Auf folgenden Seiten verwendet" that can sit above such a list.
            Case 400
                Return "Auf erster Seite"
            Case 401
                Return "Auf letzter Seite"
            Case 402
                Return "Auf geraden Seiten"
            Case 403
                Return "Auf ungeraden Seite"
            ' 404 is a distance label with no unit in the text. 4601 and 4622 return "mm"
            ' separately for callers that show a unit.
            Case 404
                Return "Abstand von unten"
            Case 405
                Return "Position im Dokument"
            Case 406
                Return "Hinter dem Text"
            ' 407 is the heading word for the five sizes in 420 to 424.
            Case 407
                Return "Größe"


            ' 420 to 424 run from smallest to largest, so the offset from 420 orders the sizes.
            ' For example, 420 + 2 = 422 is the middle one, "Mittel". English keeps the order with
            ' its own words.
            Case 420
                Return "Sehr Klein"
            Case 421
                Return "Klein"
            Case 422
                Return "Mittel"
            Case 423
                Return "Groß"
            Case 424
                Return "Sehr Groß"


            ' 430 to 433 are the four stamp shapes: square, rectangular, round and ellipse. 3714
            ' returns their heading "Stempelform".
            Case 430
                Return "Quadratisch"
            Case 431
                Return "Rechteckig"
            Case 432
                Return "Rund"
            Case 433
                Return "Ellipse"

            ' 450 to 458 form a 3 by 3 grid read row by row, where the text for 450 + 3 × row +
            ' column is used, with row and column each 0 to 2 from the top left. For example, row
            ' 2, column 1 gives 450 + 6 + 1 = 457, "Unten mitte". 459 lies outside the grid.
            Case 450
                Return "Oben links"
            Case 451
                Return "Oben mitte"
            Case 452
                Return "Oben rechts"
            Case 453
                Return "Mitte links"
            Case 454
                Return "Mitte Mitte"
            Case 455
                Return "Mitte rechts"
            Case 456
                Return "Unten links"
            Case 457
                Return "Unten mitte"
            Case 458
                Return "Unten rechts"
            Case 459
                Return "Absolut von links oben"
            ' 460 to 463 are options listed after the grid. 3708, 3710 and 3705 give longer
            ' wordings of the margin, keep-in-document and existing-graphic options.
            Case 460
                Return "Seitenränder ignorieren"
            Case 461
                Return "Größe fest"
            Case 462
                Return "In Dokument belassen"

            Case 463
                Return "Vorhandene Grafik verwenden"

            ' 474 asks for names separated by commas. 3427 describes the same comma-separated
            ' format for manual stamps.
            Case 470
                Return "Stempel"
            Case 471
                Return "Alle erstellen"
            Case 472
                Return "Alle Stempel wurden erstellt"
            Case 473
                Return "Name des Stempels"
            Case 474
                Return "Name der Stempel durch Komma getrennt"
            'passwort
            Case 500
                Return "Passwort"
            Case 501
                Return "Bitte geben Sie das Passwort ein."
            ' 502 and 504 are lower-case sentence tails ending with a period. The caller supplies
            ' the subject in front: "Einstellungen " & 502 reads "Einstellungen durch Passwort
            ' schützen.".
            Case 502
                Return "durch Passwort schützen."
            Case 503
                Return "Falsches Passwort."
            Case 504
                Return "ohne Passwort."
            Case 505
                Return "Zugang zu diesem Einrichtfenster."
            Case 506
                Return "verwendetes Passwort"
            Case 507
                Return "Passwort aktiv"
            'debug
            Case 510
                ' The message only reports the debug state; nothing in this module switches the
                ' mode on or off.
                Return "Der Debugmodus is nun aktiv. Beim nächsten Start von MS-Word wird dieser wieder deaktiviert."
            'log
            Case 600
                Return "Bei Problemen senden Sie bitte diese Log-Zeilen an info@vendor.example"
            Case 601
                Return "Log-Einträge"
            'schachtwahl
            Case 700
                Return "Drucker und verwendete Schächte"
            Case 701
                Return "Einstellungen Druckertreiber (Duplex, Farbmodus, Papier..)"
            Case 702
                Return "Verwende spezielle Druckereinstellungen für diesen Ausdruck"
            Case 703
                Return "Nach Ausdruck Druckereinstellungen auf Defaultwerte zurückstellen"
            ' 704 is the short option caption, and 705 the explanation of the delay it causes. 705
            ' ends with a space after its last sentence, and that space is part of the returned
            ' text.
            Case 704
                Return "lade Drucker neu"
            Case 705
                Return "Das aktivieren dieser Option verzögert den Ausdruck, da Word den angegebenen Drucker neu lädt. Bei einigen Systemen kann dies nötig sein, damit die Treibereinstellungen sicher für den Druck übernommen werden. "
            'licence
            Case 800
                Return "Um Word-Print-Buttons nutzen zu können installieren Sie bitte das .Net Framework 3.5 von der Microsoft Homepage"
            ' 801 holds three spaces between "Version" and "freischalten", while 802 has one. The
            ' spaces are returned exactly as written.
            Case 801
                Return "Standard Version   freischalten"
            Case 802
                Return "Advanced Version freischalten"
            Case 803
                Return "Angebot anfordern"
            Case 804
                Return "Freie Version kostenlos nutzen"
            ' 810 to 812 caption three fixed buttons: standard, stamp and settings. 813 and 814
            ' that follow are option texts, not captions.
            Case 810
                Return "Beschriftung Button Standard"
            Case 811
                Return "Beschriftung Button Stempeln"
            Case 812
                Return "Beschriftung Button Einstellungen"
            Case 813
                Return "Eingeschränkter Druckertreiber Zugriff. (Nur Duplex und Farbe)"
            Case 814
                Return "Kurze Toolbar"
            Case 820
                Return "Registrieren"
            'erste schritte
            Case 830
                Return "Erste Schritte"
            ' 831 returns exactly the text of 129. Each number is matched on its own, so editing
            ' one leaves the other unchanged.
            Case 831
                Return "Erweiterte Einstellungen"
            Case 832
                Return "Arbeiten mit Stempeln"
            'geschützte docs
            Case 840
                Return "Geschützte Dokumente"
            ' 840 is the heading for 841 to 844. 841 and 844 are opposite choices, and 843
            ' restores protection after printing or stamping.
            Case 841
                Return "Schutz aufheben wenn nötig"
            Case 842
                Return "Mögliche Passwörter"
            Case 843
                Return "Schutz nach Ausdruck / Stempel einfügen wieder aktivieren"
            Case 844
                Return "Schutz nicht aufheben."
            '----------------------------------------------------------------------
            'seitenbereich 1000-1999
            Case 1001
                Return "Seitenbereich"
            Case 1002
                Return "Alle"
            Case 1003
                Return "Aktuelle Seite"
            Case 1004
                Return "Auswahl"
            Case 1005
                Return "Seite(n)"
            ' 1006 and 1007 both end with a colon here. In the English table only 1007 does, so
            ' the look of the range bounds depends on the language.
            Case 1006
                Return "Von:"
            Case 1007
                Return "Bis:"
            ' 1008 and 1044 return the same text. Changing one does not change the other.
            Case 1008
                Return "Datei nach dem Veröffentlichen öffnen"

            ' 1015 ("TM") and 1017 ("ISO19005-1") return the same string in all three tables. 1013
            ' is a note in parentheses.
            Case 1010
                Return "Was veröffentlichen"
            Case 1011
                Return "Dokument"
            Case 1012
                Return "Dokument mit Markups"
            Case 1013
                Return "(Dok-Eigensch, Text-Bitmap)"
            Case 1014
                Return "Eingeschr.Berechtigungen"
            Case 1015
                Return "TM"
            Case 1016
                Return "Dokumentstrukturtags"
            Case 1017
                Return "ISO19005-1"
            Case 1018
                Return "Text als Bitmap"
            Case 1019
                Return "Dokument verschlüsseln"
            Case 1020
                Return "Nicht druckbare Informationen einschließen"
            Case 1021
                Return "Textmarke erstellen mithilfe von:"
            Case 1022
                Return "Überschriften"
            Case 1023
                Return "Word-Textmarken"
            Case 1024
                Return "Dokumenteigenschaften"
            Case 1025
                Return "Dokumentstrukturtags für Eingabehilfen"

            ' 1030 to 1036 cover the PDF and XPS option headings. 1034 has no case, so asking for
            ' it returns "..".
            Case 1030
                Return "PDF-Optionen"
            Case 1031
                Return "kompatibel (PDF/A)"
            Case 1032
                Return "speichern, wenn Schriftarten nicht eingebettet werden können"
            Case 1033
                Return "Dokument mit einem Kennwort verschlüsseln"
            Case 1035
                Return "XPS-Dokumentoptionen"
            Case 1036
                Return "Eingeschränkte Berechtigungen in XPS beibehalten"
            ' 1040 to 1043 are two pairs, each an optimize choice followed by its description:
            ' 1040/1041 for standard and 1042/1043 for minimum size.
            Case 1040
                Return "Optimieren Standard"
            Case 1041
                Return "Für Onlineveröffentlichung und drucken"
            Case 1042
                Return "Optimieren Minimale Größe"
            Case 1043
                Return "Für Onlineveröffentlichung"
            Case 1044
                Return "Datei nach dem Veröffentlichen öffnen"
            Case 1045
                Return "Optionen"
            ' 1046 to 1049 are short forms. 1055 to 1058 give the long labels for the same four
            ' options in the same order: suggest read-only, form data only, open password and
            ' change password.
            Case 1046
                Return "Schreibschutzmodus"
            Case 1047
                Return "Nur Fomularinhalte"
            Case 1048
                Return "öffnen Passwort"
            Case 1049
                Return "ändern Passwort"
            ' 1051 to 1053 end with a colon here, while English 1051 and 1053 do not. Only 1052
            ' has a colon in both.
            Case 1050
                Return "Speichern unter"
            Case 1051
                Return "Dateityp:"
            Case 1052
                Return "Dateiname:"
            Case 1053
                Return "Dateipfad:"
            Case 1054
                Return "Verzeichnis wählen"
            Case 1055
                Return "Beim Öffnen Schreibschutzmodus vorschlagen"
            Case 1056
                Return "Nur Fomularinhalte speichern"
            Case 1057
                Return "Dokument öffnen Passwort:"
            Case 1058
                Return "Dokument ändern Passwort:"
            ' 1059 tells the user what OK and Abbruch do. It only reads correctly beside a message
            ' that offers those two answers.
            Case 1059
                Return "Sie haben in den Einstellungen Nur Fomularinhalte speichern angewählt. Das aktuelle Dokument enthält keine Formulare. OK = Speichert das Dokument. Abbruch = Dokument nicht speichern."
            ' 1060 to 1065 name the save formats in the order Word, Word with macros, Word
            ' 97-2003, PDF, XPS and Word XML. 1066 and 1067 pair PDF or XPS with a Word save, and
            ' 1068 describes that pairing.
            Case 1060
                Return "Word-Dokument"
            Case 1061
                Return "Word Dokument mit Makros"
            Case 1062
                Return "Word 97-2003 Dokument"
            Case 1063
                Return "PDF"
            Case 1064
                Return "XPS-Dokument"
            Case 1065
                Return "Word Xml-Dokument"
            Case 1066
                Return "PDF und Word-Dokument speichern"
            Case 1067
                Return "XPS und Word-Dokument speichern"
            Case 1068
                Return "Speichert das Quelldokument und erstellt das Exportfile."
            Case 1069
                Return "Speichern als"
            ' 1070 returns "--" in all three tables.
            Case 1070
                Return "--"
            ' 1072 and 1073 both return "Dokument", and 1074 to 1077 all return "Datum". The
            ' English table already gives 1072 and 1073 different spellings, so these numbers are
            ' not interchangeable across languages.
            Case 1071
                Return "Eingabe"
            Case 1072
                Return "Dokument"
            Case 1073
                Return "Dokument"
            Case 1074
                Return "Datum"
            Case 1075
                Return "Datum"
            Case 1076
                Return "Datum"
            Case 1077
                Return "Datum"
            ' An empty string is a real entry here and differs from the ".." returned for unknown
            ' numbers, so a caller can tell the two apart. The same holds for 4731 and 4750.
            Case 1090
                Return ""
            Case 1091
                Return "beim Speichern"
            Case 1092
                Return "Name"
            Case 1093
                Return "Autor"
            ' 1094 is a date-pattern label written in the table's own letters: "ttmmjj" here and
            ' "ddmmyy" in English. The visible pattern therefore changes with the language.
            Case 1094
                Return "ttmmjj"
            Case 1095
                Return "Wochentag"
            Case 1096
                Return "Monatsname"
            Case 1097
                Return "Jahr"

            'toolbar weg
            Case 1080
                ' 1080 is a long message with an OK choice, and 1081 is the short matching
                ' caption. Both are one literal each, with no pieces joined to them.
                Return "Word-Print-Buttons wurde aus der Toolbar entfernt. Wählen Sie OK um die Toolbar beim nächsten Start von Word wieder zu aktivieren. Sollte dieses Problem bei Ihnen öfter auftauchen, stellen sie sicher, dass Word Schreibzugriff auf die Normal.dot hat."
            Case 1081
                Return "Word-Print-Buttons Toolbar reaktivieren"

            '--------------------------------------------------------------
            'einrichtfenster 2000
            Case 2000
                ' 2000 returns "Druck Buttons" here, while 3004 returns "Print Buttons". In
                ' English both numbers give "Print Buttons".
                Return "Druck Buttons"
            'seitenreiter
            Case 3000
                Return "Drucken"
            Case 3001
                Return "Einstellungen"
            Case 3002
                Return "Hilfe"
            ' 3000 to 3005 are tab captions. 3003 gives the full "Allgemein", and 180 uses the
            ' shortened "Allg.".
            Case 3003
                Return "Allgemein"
            Case 3004
                Return "Print Buttons"
            Case 3005
                Return "Wasserzeichen / Stempel"

            ' 3020 to 3022 name the languages in the table's own language: 3021 reads "Deutsch"
            ' only when German is set, and "German" under English or Dutch.
            Case 3020
                Return "Englisch"
            Case 3021
                Return "Deutsch"
            Case 3022
                Return "Niederländisch"
            ' 3023 to 3028 return the same text in all three tables, so they read the same
            ' whatever language is set.
            Case 3023
                Return "lg_fr"
            Case 3024
                Return "lg_sp"
            Case 3025
                Return "lg_port"
            Case 3026
                Return "lg_enus"
            Case 3027
                Return "lg_free"
            Case 3028
                Return "lg_free"
            Case 3029
                Return "Wählen Sie Ihre Sprache"

            ' 3030/3031 and 3032/3033 are title/description pairs for the two toolbar styles. 814
            ' repeats the text of 3032, "Kurze Toolbar".
            Case 3030
                Return "Normale Toolbar"
            Case 3031
                Return "Alle definierten Buttons werden nebeneinander dargestellt"
            Case 3032
                Return "Kurze Toolbar"
            Case 3033
                Return "Platzsparendes Popup-Menü das die definierten Buttons anzeigt"

            Case 3040
                Return "Eintrag bearbeiten"

            ' 3050 to 3053 name the four editions: demo, free, standard and advanced. Here each is
            ' written as a single word, while English separates "version".
            Case 3050
                Return "Demoversion"
            Case 3051
                Return "Freeversion"
            Case 3052
                Return "Standardversion"
            Case 3053
                Return "AdvancedVersion"

            Case 3060
                Return "Video Tutorials"
            Case 3061
                Return "von www.vendor.example starten"
            ' 3070 and 3506 differ only in the verb ending ("wird" and "werden soll"). In English
            ' and Dutch both numbers return "Button action".
            Case 3070
                Return "Aktion, die Ausgeführt wird"


            'schachtwahl 
            Case 3100
                Return "Schachtwahl für erste und Folgeseiten"


            'vba-makro seite3
            Case 3200
                Return "VBA Makro ausführen"

            'button
            Case 3300
                Return "Button Anzeige und Aktion "
            ' 3301 and 3302 end without a space, so the caller adds one before a name: 3302 & " "
            ' & "B1" reads "Einstellungen für B1". 4030 carries the space itself.
            Case 3301
                Return "Verwendeter Drucker für"
            Case 3302
                Return "Einstellungen für"

            Case 3390
                Return "Einfügeoptionen für Stempel und Schachtanwahl"

            'seite4 konfig
            Case 3400
                Return "Einstellungen"
            ' 3404 ends with a space so a file path can follow directly. 3405 and 3406 end with a
            ' colon and no space.
            Case 3401
                Return "Aktionen"
            Case 3402
                Return "Optionen"
            Case 3403
                Return "Schutz aufheben"
            Case 3404
                Return "Aktuelle Einstelldatei "
            Case 3405
                Return "Registrierinfos:"
            Case 3406
                Return "Online Video Tutorials:"

            ' The button entries 3407 to 3416 and the stamp entries 3417 to 3424 run in parallel.
            ' Six of them are offset by +10; for example, 3409 + 10 = 3419, both "Kopieren". The
            ' button block has the extra 3413 and 3414 for position, so the stamp counterpart of
            ' 3415 is 3423.
            Case 3407
                Return "Button hinzufügen"
            Case 3408
                Return "Neuen Button zur Liste hinzufügen"
            Case 3409
                Return "Kopieren"
            Case 3410
                Return "Einstellungen aktueller Button"
            Case 3411
                Return "Einfügen"
            Case 3412
                Return "Kopierte Einstellungen."
            Case 3413
                Return "Position"
            Case 3414
                Return "Button auf andere Position"
            Case 3415
                Return "Entfernen"
            Case 3416
                Return "Aktuellen Button löschen"

            Case 3417
                Return "Wasserzeichen hinzufügen"
            Case 3418
                Return "Neuen Stempel/Wasserzeichen zur Liste hinzufügen"
            Case 3419
                Return "Kopieren"
            Case 3420
                Return "Einstellungen aktueller Stempel"
            Case 3421
                Return "Einfügen"
            Case 3422
                Return "Kopierte Einstellungen."
            Case 3423
                Return "Entfernen"
            Case 3424
                Return "Aktuellen Stempel löschen"

            ' 3425 is a heading, followed by the title/description pairs 3426/3427 and 3428/3429.
            ' The same title-then-explanation pattern runs through 3500 to 3530.
            Case 3425
                Return "Aufgaben"
            Case 3426
                Return "Manuelle Stempel"
            Case 3427
                Return "Namen manueller Stempel die eingeblendet werden sollen"
            Case 3428
                Return "Alle Stempel aus"
            Case 3429
                Return "Eventuell im Dokument vorhandenen Stempel werden ausgeblendet"

            'Button in Toolbar mit Bild
            Case 3500
                Return "Anzeige in der Toolbar"
            Case 3501
                Return "Der Button erscheint nur dann in der Toolbar, wenn diese Option aktiviert ist"
            ' 3502 and 3503 are opposite states of the same option. 3503 is 3502 with "nicht"
            ' added.
            Case 3502
                Return "Button in Toolbar sichtbar"
            Case 3503
                Return "Button in Toolbar nicht sichtbar"
            Case 3504
                Return "Bitte wählen Sie ein Bild für die Toolbar"
            ' 3505 ends with "Nr." and no space, so an appended icon number needs its own
            ' separator: 3505 & " " & 7 reads "Icon Nr. 7".
            Case 3505
                Return "Icon Nr."
            Case 3506
                Return "Aktion, die Ausgeführt werden soll"
            Case 3507
                Return "Optionale Einstellungen"
            Case 3508
                Return "Erweiterte Button Einstellungen"
            Case 3509
                Return "Passwortschutz für diesen Button"
            Case 3510
                Return "Passwortschutz aktiv"
            Case 3511
                Return "Die Einstellungen können nur nach Eingabe des Passwortes geändert werden"
            Case 3512
                Return "Passworteingabe"
            Case 3513
                Return "Klicken Sie hier, um das Passwort einzugeben oder zu ändern"
            ' 3514 heads three title/description pairs: 3515/3516 take over, 3517/3518 position,
            ' and 3519/3520 removable.
            Case 3514
                Return "Ladeoptionen bei Verwendung aus externem Konfigfile"
            Case 3515
                Return "Button in Toolbar übernehmen"
            Case 3516
                Return "Der Button wird beim Laden automatisch in die Toolbar mit eingebunden"
            Case 3517
                Return "Toolbarposition"
            Case 3518
                Return "Der Button soll am Ende angefügt werden"
            Case 3519
                Return "Button darf entfernt werden"
            Case 3520
                Return "Der User darf den Button aus der Toolbar entfernen"
            ' 3521 to 3527 set up the macro that runs before printing. 3528 to 3530 repeat the
            ' first three for after printing, so 3529 returns the same text as 3522. This table
            ' has no after-printing counterpart of 3524 to 3527.
            Case 3521
                Return "Makroaufruf vor Ausdruck"
            Case 3522
                Return "Makroaufruf aktiv"
            Case 3523
                Return "Vor dem Drucken wird ein VBA-Makro aufgerufen"
            Case 3524
                Return "Name der Funktion"
            Case 3525
                Return "Klicken Sie hier, um den Namen der Funktion zu definieren die aufgerufen werden soll"
            Case 3526
                Return "Warnmeldung anzeigen"
            Case 3527
                Return "Zeigt eine Warnmeldung, wenn die Makrofunktion nicht gefunden wurde"

            Case 3528
                Return "Makroaufruf nach Ausdruck"
            Case 3529
                Return "Makroaufruf aktiv"
            Case 3530
                Return "Nach dem Drucken wird ein VBA-Makro aufgerufen"

            Case 3600
                Return "Drucker"
            Case 3601
                Return "Druckerliste neu laden"
            Case 3602
                Return "Neueinlesen der verfügbaren Drucker"
            Case 3603
                Return "Optionale Drucker Grundeinstellungen"
            ' 3604 and 3609 are the before and after headings. 3605 and 3606 are the choices under
            ' the first, and 3611 to 3614 those under the second, each explained by the entry that
            ' follows it.
            Case 3604
                Return "Druckereinstellungen vor dem Drucken"
            Case 3605
                Return "Es wird mit den Defaulteinstellungen für diesen Drucker gedruckt"
            Case 3606
                Return "Der Drucker wird auf die hier definierten Einstellungen eingestellt"
            Case 3607
                Return "Druckereinstellungen"
            Case 3608
                Return "Klicken zum definieren der Einstellungen"
            Case 3609
                Return "Druckereinstellungen nach dem Drucken"
            Case 3610
                Return "Nach dem Ausdruck soll der Drucker auf spezielle Einstellungen zurückgestellt werden"
            Case 3611
                Return "Defaulteinstellungen"
            Case 3612
                Return "Der Drucker wird auf seine Defaulteinstellungen zurückgestellt"
            Case 3613
                Return "Definierte Einstellungen"
            Case 3614
                Return "Der Drucker wird auf die hier definierten Einstellungen zurückgestellt"


            ' 3615 ends with ": " so a chosen value can follow on the same line. 3625, 3633 and
            ' 3638 use the same ending for duplex, colour and stapling.
            Case 3615
                Return "Blattausrichtung: "
            ' 3616 is the leave-unchanged choice. 3617 to 3624 are four orientations, each
            ' followed by its description: landscape, portrait, reversed landscape and reversed
            ' portrait.
            Case 3616
                Return "nicht einstellen, verwende aktuelle Druckereinstellung"
            Case 3617
                Return "Querformat"
            Case 3618
                Return "90 Grad gegen den Uhrzeigersinn"
            Case 3619
                Return "Hochformat"
            Case 3620
                Return "Standardausrichtung"

            Case 3621
                Return "Querformat gedreht"
            Case 3622
                Return "90 Grad im Uhrzeigersinn"
            Case 3623
                Return "Hochformat gedreht"
            Case 3624
                Return "180 Grad gedreht"

            Case 3625
                Return "Einseitiger / Beidseitiger Druck: "
            ' In 3626 to 3632, 3626/3627 is one-sided with its description, 3628 two-sided with
            ' 3629 and 3630 as its long-edge and short-edge flips, and 3631/3632 manual two-sided.
            Case 3626
                Return "Einseitiger Druck"
            Case 3627
                Return "Nur auf eine Seite des Blattes drucken"
            Case 3628
                Return "Beidseitiger Druck"
            Case 3629
                Return "Blatt über lange Seite drehen"
            Case 3630
                Return "Blatt über kurze Seite drehen"
            Case 3631
                Return "Beidseitiger manueller Druck"
            Case 3632
                Return "Papier bei Aufforderung neu laden"

            Case 3633
                Return "Farb / Monochrom: "
            ' 3634 returns the same word as 311. 3636 and 3637 add greyscale and colour, while
            ' 3635 is a label rather than a choice.
            Case 3634
                Return "Monochrom"
            Case 3635
                Return "Farbeinstellung"
            Case 3636
                Return "Grauskala"
            Case 3637
                Return "Farbe"

            Case 3638
                Return "Heften: "
            ' 3639 and 3642 are staple counts, and the fragments after them give placements. For
            ' example, 3639 & " " & 3640 reads "Eine Heftklammer links unten". 3649 is the
            ' no-staple choice, and 3650/3651 cover multiple staples.
            Case 3639
                Return "Eine Heftklammer"
            Case 3640
                Return "links unten"
            Case 3641
                Return "rechts unten"
            Case 3642
                Return "Zwei Heftklammern"
            Case 3643
                Return "am unteren Rand"
            Case 3644
                Return "am linken Rand"
            Case 3645
                Return "am rechten Rand"
            Case 3646
                Return "am oberen Rand"
            Case 3647
                Return "linke obere Ecke"
            Case 3648
                Return "rechte obere Ecke"
            Case 3649
                Return "Keine Heftklammern"
            Case 3650
                Return "Mehrere Heftklammern"
            Case 3651
                Return "entlang der Falzlinie"

            'stempel
            Case 3700
                Return "Wasserzeichen / Stempel  Typ"
            ' 3701/3702 and 3703 to 3705 describe the two stamp kinds: a designed stamp and a
            ' graphic file, each with its own prompt.
            Case 3701
                Return "Design"
            Case 3702
                Return "Erstellen Sie einen Stempel"
            Case 3703
                Return "Grafik"
            Case 3704
                Return "Dateiauswahl"
            Case 3705
                Return "Wählen Sie eine vorhandene Grafik aus"
            Case 3706
                Return "Einfügeposition und Optionen"
            Case 3707
                Return "Einfügeposition im Dokument"
            Case 3708
                Return "Seitenränder werden beim Einfügen ignoriert"
            Case 3709
                Return "Originalgröße verwenden."
            Case 3710
                Return "Stempel wird Bestandteil des Dokuments"
            Case 3711
                Return "Als Wasserzeichen einfügen"
            Case 3712
                Return "Auf folgenden Seiten verwendet"
            Case 3713
                Return "Geben Sie den Text hier ein"
            Case 3714
                Return "Stempelform"

            ' 3805 to 3807 mirror the print choices 3902, 3904 and 3906 without the word
            ' "drucken". 3808 returns the same text as 3908, trailing space included.
            Case 3800
                Return "Speichert unter dem definierten Pfad"
            Case 3801
                Return "Öffnet beim Speichern einen Dialog zur Pfadwahl"
            Case 3802
                Return "Dateiauswahl"
            Case 3803
                Return "Legen Sie den Pfad fest"
            Case 3804
                Return "Dokument"
            Case 3805
                Return "Das gesamte Dokument"
            Case 3806
                Return "Nur den angewählten Inhalt"
            Case 3807
                Return "Nur die aktuelle Seite"
            Case 3808
                Return "Bestimmen Sie den Bereich "

            Case 3900
                Return "Dokument"
            ' From 3901 to 3916, each choice is followed by its description at +1. For example,
            ' 3905 "Aktuelle Seite drucken" is followed by 3906 "Nur die aktuelle Seite drucken".
            Case 3901
                Return "Alle Seiten drucken"
            Case 3902
                Return "Das gesamte Dokument drucken"
            Case 3903
                Return "Auswahl drucken"
            Case 3904
                Return "Nur den angewählten Inhalt drucken"
            Case 3905
                Return "Aktuelle Seite drucken"
            Case 3906
                Return "Nur die aktuelle Seite drucken"
            Case 3907
                Return "Benutzerdefinierten Bereich drucken"
            Case 3908
                Return "Bestimmen Sie den Bereich "
            Case 3909
                Return "Dokumenteigenschaften"
            Case 3910
                Return "Tabelle der Eigenschaften und Werte drucken"
            Case 3911
                Return "Markupliste"
            Case 3912
                Return "Nur Markupliste drucken"
            Case 3913
                Return "Formatvorlagen"
            Case 3914
                Return "Liste der im Dokument verwendeten Formatvorlagen"
            Case 3915
                Return "Nur ungerade Seiten drucken"
            Case 3916
                Return "Nur gerade Seiten drucken"
            ' 3917 to 3920 combine sorted or separate with normal or reversed order. 3917 + 2 =
            ' 3919 is the reversed form of 3917, and 3918 + 2 = 3920 is the reversed form of 3918.
            Case 3917
                Return "Sortiert"
            Case 3918
                Return "Getrennt"
            Case 3919
                Return "Sortiert umgekehrte Reihenfolge"
            Case 3920
                Return "Getrennt umgekehrte Reihenfolge"

            ' 3921/3922 is the tray-selection title and description, and 3923/3924 the
            ' protection-removal title and description.
            Case 3921
                Return "Schachtwahl aktiv"
            Case 3922
                Return "Schacht für erste und Folgeseiten setzen"
            Case 3923
                Return "Dokumentenschutz aufheben wenn erforderlich"
            Case 3924
                Return "Wenn nötig Schutz aufheben um Schacht und Stempel zu setzen"

            Case 4000
                Return "Stempel/Wasserzeichen einfügen"
            Case 4001
                Return "Stempelauswahl"
            ' 4010 and 4011 each end with a space and join into one phrase: 4010 & 4011 reads
            ' "Dokumentenschutz aufheben und wieder setzen ". 4012 ends with a colon and no space.
            Case 4010
                Return "Dokumentenschutz aufheben "
            Case 4011
                Return "und wieder setzen "
            Case 4012
                Return "Passwort:"
            Case 4013
                Return "Schacht/Stempel immer setzen "
            ' 4020 and 4080 both return "Einfügen ". 4021 and 4082 end with a space for a name:
            ' 4021 & "B2" reads "Übernehmen der Einstellungen von Button B2".
            Case 4020
                Return "Einfügen "
            Case 4021
                Return "Übernehmen der Einstellungen von Button "
            Case 4022
                Return "Buttoneinstellungen einfügen:"
            ' 4023 ends with spaces and 4024 starts with one, so a name placed between them is
            ' separated on both sides.
            Case 4023
                Return "Der externe Button  "
            Case 4024
                Return " darf nicht aus der Liste entfernt werden!"
            Case 4025
                Return "Button entfernen"
            ' 4026 ends with a space and 4027 starts with one, so a name placed between them needs
            ' no spaces of its own. Example: "Soll der Button " & "B1" & " aus der Liste entfernt
            ' werden?" reads "Soll der Button B1 aus der Liste entfernt werden?". 4084 and 4085
            ' work the same way for stamps.
            Case 4026
                Return "Soll der Button "
            Case 4027
                Return " aus der Liste entfernt werden?"
            Case 4028
                Return "Neue Position festlegen"

            ' 4030, 4032, 4034 and 4040 end with a space, and 4031, 4033 and 4041 start with one.
            ' A name joined between a pair is separated without extra spaces, for example
            ' "Einstellungen für " & "B1" & " werden gesetzt".
            Case 4030
                Return "Einstellungen für "
            Case 4031
                Return " werden gesetzt"
            Case 4032
                Return "Keine Einstellungen für "
            Case 4033
                Return " definiert"
            ' 4034 ends with a space like 4030 and 4032, but no number in this group starts a
            ' closing piece for it. Any text after the name comes from the caller.
            Case 4034
                Return "Einstellungen nicht für "

            Case 4040
                Return "Default Einstellungen für "
            Case 4041
                Return " werden gesetzt"
            Case 4050
                Return "Makro Name festlegen"


            ' 4060 and 4061 start with a space so they can follow another text directly. The two
            ' are opposites, differing only in "Nicht" and "Auch".
            Case 4060
                Return " Nicht bei geschützten Dokumenten"
            Case 4061
                Return " Auch bei geschützten Dokumenten"

            Case 4062
                Return "Keine Schachtwahl"
            ' 4063 ends with a space while 4062 does not, so only 4063 can take a joined text
            ' without an extra separator.
            Case 4063
                Return "Keine Schachtwahl / Stempel "

            ' 4070 and 4071 end with a space, and 4072 starts with one, so joining them doubles
            ' the gap: 4070 & 4072 reads "Ende der Toolbar  entfernbar; " with two spaces. 4072
            ' ends with "; " so further items can follow.
            Case 4070
                Return "Ende der Toolbar "
            Case 4071
                Return "Anfang der Toolbar "
            Case 4072
                Return " entfernbar; "
            ' 4073 to 4076 end with an apostrophe, so a macro name appended after them starts
            ' inside a quote. No closing apostrophe is part of these texts.
            Case 4073
                Return "MakroBP Warnung '"
            Case 4074
                Return "MakroBP '"
            Case 4075
                Return "MakroAP Warnung '"
            Case 4076
                Return "MakroAP '"

            ' 4080 and 4081 both end with spaces: 4080 & 4081 & "S1" reads "Einfügen Stempel S1".
            Case 4080
                Return "Einfügen "
            Case 4081
                Return "Stempel "
            Case 4082
                Return "Übernehmen der Einstellungen von Stempel "
            Case 4083
                Return "Stempeleinstellungen einfügen"
            Case 4084
                Return "Soll der Stempel "
            Case 4085
                Return " aus der Liste entfernt werden?"
            Case 4086
                Return "Stempel entfernen"


            '----------------------------------------------------------------------------------------------
            'options für druck, exportfile 4000
            Case 4100
                ' 4100 to 4106 are the long option labels, 4110 to 4116 their short forms at +10,
                ' and 4120 to 4126 the hyphenated forms at +20. 4109 explains 4106. 4107 and 4108
                ' have no case and return "..".
                Return "In Word erstellte Zeichnungen drucken"
            Case 4101
                Return "Hintergrundfarben und Bilder drucken"
            Case 4102
                Return "Dokumenteigenschaften drucken"
            Case 4103
                Return "Ausgeblendeten Text drucken"
            Case 4104
                Return "Felder vor dem Drucken aktualisieren"
            Case 4105
                Return "Verknüpfte Daten vor dem Drucken aktualisieren"
            Case 4106
                Return "Fehlermeldungen beim Drucken"
            ' A doubled quote inside a VB string literal stands for one quote character, so the
            ' user sees "Seitenränder nicht im Bereich" in quotes.
            Case 4109
                Return "Anzeigen von Meldungen wie z.B ""Seitenränder nicht im Bereich"" aus"
            'ComCommand etc
            Case 4110
                Return "Zeichnungen"
            Case 4111
                Return "Hintergründe"
            Case 4112
                Return "Eigenschaften"
            Case 4113
                Return "AusgeblText"
            Case 4114
                Return "FelderAktual."
            Case 4115
                Return "VerknDatenAktual."
            ' 4116 ends with a space, but 4126 ("-Fehlermeldungen aus") does not. So prefixing "-"
            ' to 4116 does not give exactly the text of 4126.
            Case 4116
                Return "Fehlermeldungen aus "

            ' 4120 to 4126 are 4110 to 4116 plus 10, each with a leading hyphen. Example: 4110
            ' "Zeichnungen" gives 4120 "-Zeichnungen". Keep both numbers of a pair in step when
            ' changing one.
            Case 4120
                Return "-Zeichnungen"
            Case 4121
                Return "-Hintergründe"
            Case 4122
                Return "-Eigenschaften"
            Case 4123
                Return "-AusgeblText"
            Case 4124
                Return "-FelderAktual."
            Case 4125
                Return "-VerknDatenAktual."
            Case 4126
                Return "-Fehlermeldungen aus"

            'Word Datei
            Case 4130
                ' 4130 to 4139 are long labels, 4140 to 4149 short forms at +10, and 4150 to 4159
                ' hyphenated forms at +20. For example: 4133 "XML-Tags drucken", 4143 "XML", 4153
                ' "-XML".
                Return "Entwurfsqualität verwenden"
            Case 4131
                Return "Drucken im Hintergrund"
            Case 4132
                Return "Seiten in umgekehrter Reihenfolge drucken"
            Case 4133
                Return "XML-Tags drucken"
            Case 4134
                Return "Feldfunktionen anstelle von Werten drucken"
            Case 4135
                Return "Aktualisierung von Feldern mit Überarbeitungen vor dem Drucken zulassen"
            Case 4136
                Return "Blattvorderseite für Duplexdruck drucken"
            Case 4137
                Return "Blattrückseite für Duplexdruck drucken"
            Case 4138
                Return "Inhalt an das Papierformat A4 oder 8,5x11 Zoll anpassen"
            Case 4139
                Return "Kommentare auf eine neue Seite am Ende des Dokuments drucken"


            Case 4140
                Return "Entwurfsqualität"
            Case 4141
                Return "Hintergrund"
            Case 4142
                Return "Reverse"
            Case 4143
                Return "XML"
            Case 4144
                Return "Feldfunktionen"
            Case 4145
                Return "FelderAkt"
            Case 4146
                Return "Blattvorderseite"
            Case 4147
                Return "Blattrückseite"
            Case 4148
                Return "Scalieren"
            Case 4149
                Return "Kommentare"

            ' 4150 to 4159 are 4140 to 4149 plus 10, each with a leading hyphen. Example: 4142
            ' "Reverse" gives 4152 "-Reverse".
            Case 4150
                Return "-Entwurfsqualität"
            Case 4151
                Return "-Hintergrund"
            Case 4152
                Return "-Reverse"
            Case 4153
                Return "-XML"
            Case 4154
                Return "-Feldfunktionen"
            Case 4155
                Return "-FelderAkt"
            Case 4156
                Return "-Blattvorderseite"
            Case 4157
                Return "-Blattrückseite"
            Case 4158
                Return "-Scalieren"
            Case 4159
                Return "-Kommentare"

            ' 4160 and 4161 follow the same three-step numbering as 4130: short forms at 4170/4171
            ' and hyphenated forms at 4180/4181.
            Case 4160
                Return "Postscript über Text drucken"
            Case 4161
                Return "Nur Formularvorlagen drucken"
            Case 4170
                Return "PSÜberText"
            Case 4171
                Return "Formatvorl"
            ' 4180 and 4181 are 4170 and 4171 plus 10, each with a leading hyphen.
            Case 4180
                Return "-PSÜberText"
            Case 4181
                Return "-Formatvorl"
            'allg objekte
            Case 4190
                Return "Druckoptionen"
            Case 4191
                Return "Erweiterte Druckoptionen"

            ' 4192 returns "Dokument", the same as 1011, 3804 and 3900. Each number is matched
            ' separately.
            Case 4192
                Return "Dokument"

            'objekte verkleinern
            Case 4200
                Return "Kein Zoom"
            ' 4200 is the short caption. 4201 and 4202 describe its two choices: no scaling, or
            ' scaling to the selected paper size.
            Case 4201
                Return "Seitengröße wird nicht angepasst"
            Case 4202
                Return "Seitengröße an gewähltes Papierformat anpassen"

            ' 4500 to 4510 hold three title/description pairs. 4501/4502 cover the 27 mm
            ' letterhead and 4503/4504 the 45 mm one. 4505 to 4508 are the user-defined variant,
            ' and 4509/4510 remove the mark after printing.
            Case 4500
                Return "Faltmarke"
            Case 4501
                Return "27mm Briefkopf"
            Case 4502
                Return "Faltmarke Form A vor Ausdruck einfügen"
            Case 4503
                Return "45mm Briefkopf"
            Case 4504
                Return "Faltmarke Form B vor Ausdruck einfügen"
            Case 4505
                Return "xx mm Briefkopf"
            Case 4506
                Return "Die Position der Faltmarken selbst bestimmen"
            Case 4507
                Return "Faltmarke manuell"
            Case 4508
                Return "Klicken Sie hier, um die Position der Faltmarken selbst zu bestimmen"

            Case 4509
                Return "Faltmarke entfernen"
            Case 4510
                Return "Faltmarke nach dem Ausdruck wieder entfernen"

            ' 4530 to 4534 follow the same insert-then-remove pattern as the folding-mark entries,
            ' but with a single centred mark.
            Case 4530
                Return "Lochmarke"
            Case 4531
                Return "Lochmarke mittig"
            Case 4532
                Return "Lochmarke vor Ausdruck einfügen"
            Case 4533
                Return "Lochmarke entfernen"
            Case 4534
                Return "Lochmarke nach dem Ausdruck wieder entfernen"


            ' 4551 to 4558 are four title/description pairs: hide header, show header, hide
            ' footer, show footer. Each footer entry is its header entry + 4; for example, 4552
            ' and 4556.
            Case 4550
                Return "Kopf Fusszeilen"
            Case 4551
                Return "Kopfzeile ausblenden"
            Case 4552
                Return "Ausblenden der Kopfzeile für vorbedrucktes Briefpapier"
            Case 4553
                Return "Kopfzeile einblenden"
            Case 4554
                Return "Kopfzeile nach Druck wieder einblenden"
            Case 4555
                Return "Fusszeile ausblenden"
            Case 4556
                Return "Ausblenden der Fusszeile für vorbedrucktes Briefpapier"
            Case 4557
                Return "Fusszeile einblenden"
            Case 4558
                Return "Fusszeile nach Druck wieder einblenden"


            ' 4600 starts with a space so it can follow a value, and it already names the unit mm.
            ' 4601 returns "mm" by itself.
            Case 4600
                Return " Position obere / untere Faltmarke in mm"
            Case 4601
                Return "mm"

            ' 4620 and 4621 are abbreviated forms of 4501 and 4503, and 4622 is the unit. They
            ' suit places with less room.
            Case 4620
                Return "27mm Briefk."
            Case 4621
                Return "45mm Briefk."
            Case 4622
                Return "mm"
            ' 4623 and 4631 begin with " / " so they follow a first state word. Example: 4625
            ' "ein" & 4623 " / aus" reads "ein / aus", and 4630 "aus" & 4631 " / ein" reads "aus /
            ' ein".
            Case 4623
                Return " / aus"
            ' A full status reads item, then state, then alternative. For example, 4624 & 4625 &
            ' 4623 reads "Falzmarke ein / aus", and 4632 & 4630 & 4631 reads "Kopfzeile aus /
            ' ein".
            Case 4624
                Return "Falzmarke "
            Case 4625
                Return "ein"
            Case 4626
                Return "Lochmarke "
            Case 4630
                Return "aus"
            Case 4631
                Return " / ein"
            Case 4632
                Return "Kopfzeile "
            Case 4633
                Return "Fusszeile "

            'numbers Fortlaufende nummer
            Case 4700
                Return "Fortlaufende Nummer (Rechnungsnummer etc.)"
            ' 4701 to 4707 are the numbering headings and commands. 4705 and 4707 add a number
            ' range, and 4706 creates one.
            Case 4701
                Return "Nummerkreis Datenbank"
            Case 4702
                Return "Nummernkreis Typ / Optionen"
            Case 4703
                Return "Nummer Formatieren"
            Case 4704
                Return "Nummernkreis"
            Case 4705
                Return "Nummernkreis hinzufügen"
            Case 4706
                Return "Erstelle Nummernkreis"
            Case 4707
                Return "Neue fortlaufende Nummer zur Liste hinzufügen"
            ' 4710 to 4715 describe the file-based store, and 4720 to 4727 the server-based one,
            ' in a similar order: heading, a text that starts with its own case number, active
            ' flag, description, then file or access settings.
            Case 4710
                Return "Numernkreise in SQLite DB verwalten)"
            ' 4711 and 4721 return their own case number followed by " ..." in all three tables,
            ' so they read the same whatever language is set.
            Case 4711
                Return "4711 ..."
            Case 4712
                Return "SQL Lite aktiv"
            Case 4713
                Return "Filebasierte Datenbank für Mehrbenutzer verwenden"
            Case 4714
                Return "SQL Lite File"
            Case 4715
                Return "Nummernkreis auswählen / anlegen."

            Case 4720
                Return "Nummernkreis In eigener MSSQL Serverdatenbank verwalten"
            Case 4721
                Return "4721 ..."
            Case 4722
                Return "MS-SQL aktiv"
            Case 4723
                Return "Serverbasierte Datenbank für Mehrbenutzer verwenden"
            Case 4724
                Return "Zugriff einrichten"
            Case 4725
                Return "Serverzugriff konfigurieren."
            Case 4726
                Return "Tabelle"
            Case 4727
                Return "Name der Tabelle die angelegt werden soll."

            ' From 4730 to 4741, each type name is followed by its description at +1. 4731, the
            ' description of 4730, returns an empty string, so title and description shown
            ' together give nothing after the unlimited type.
            Case 4730
                Return "Unendlich Fortlaufende Nummer"
            Case 4731
                Return ""
            Case 4732
                Return "Jährlich Fortlaufende Nummer"
            Case 4733
                Return "Neustart am 01.01 jedes Jahres"
            Case 4734
                Return "Monatlich Fortlaufende Nummer"
            Case 4735
                Return "Neustart am 01.01 jeden Monat"
            ' 4736 and 4738 share the same title text. Only their descriptions, 4737 (restart on
            ' Monday) and 4739 (restart on Sunday), tell them apart.
            Case 4736
                Return "Wöchentlich Fortlaufende Nummer"
            Case 4737
                Return "Neustart jeden Montag"
            Case 4738
                Return "Wöchentlich Fortlaufende Nummer"
            Case 4739
                Return "Neustart jeden Sonntag"
            Case 4740
                Return "Täglich Fortlaufende Nummer"
            Case 4741
                Return "Neustart jeden Tag 0:0"
            ' 4742 to 4750 are option titles, each followed by its value or description. 4744/4745
            ' is the increment with "1", 4746/4747 the offset with "0", and 4748/4749 the one-time
            ' offset. 4803 separately requires an increment above 0.
            Case 4742
                Return "Startnummer ist 0"
            Case 4743
                Return "Die Nummerierung beginnt jeweils bei 0"
            Case 4744
                Return "Schrittweite der erstellten Nummer"
            ' 4745 and 4747 return the digits "1" and "0" in every table, so parsing them as
            ' integers gives 1 and 0 whatever language is set.
            Case 4745
                Return "1"
            Case 4746
                Return "Offsetwert der erstellten Nummer"
            Case 4747
                Return "0"
            Case 4748
                Return "Offset einmalig"
            Case 4749
                Return "Der Offset gilt nur in der ersten Zeitperiode Jahr/Monat/Woche/Tag"
            Case 4750
                Return ""
            Case 4751
                Return "Format manuell eingeben oder über Auswahlliste wählen"

            ' Each format entry starts with a 10-character sample, padded with spaces, followed by
            ' the description. Example: "001" plus seven spaces, or "000000001" plus one. New
            ' entries keep that width so the descriptions start at the same column in every table.
            Case 4760
                Return "001       3 stelllige Rechnungsnummer"
            Case 4761
                Return "0001      4 stelllige Rechnungsnummer"
            Case 4762
                Return "0000001   6 stelllige Rechnungsnummer"
            Case 4763
                Return "000000001 8 stelllige Rechnungsnummer"
            ' 4764 and 4765 show the eight-digit counter padded with spaces and with hyphens
            ' instead of zeros. Both keep the 10-character sample width.
            Case 4764
                Return "        1 8 stelllige Rechnungsnummer"
            Case 4765
                Return "--------1 8 stelllige Rechnungsnummer"
            Case 4766
                Return "xxxx      Initialien"
            Case 4767
                Return "xxxx      Name"
            ' From 4768 to 4785, pairs give each field without and then with a leading zero, such
            ' as "0...99" and "00..99". 4774/4775 and 4778/4779 give short and full names instead.
            Case 4768
                Return "0...99    Das Jahr"
            Case 4769
                Return "00..99    Das Jahr"
            Case 4770
                Return "2017      Das Jahr"
            Case 4771
                Return "02017     Das Jahr"
            Case 4772
                Return "1...12    Der Monat"
            Case 4773
                Return "01..12    Der Monat"
            Case 4774
                Return "Jan.Dez   Der abgekürzte Name des Monats"
            Case 4775
                Return "Januar    Der Name des Monats"
            Case 4776
                Return "1...31    Der Tag des Monats"
            Case 4777
                Return "01..31    Der Tag des Monats"
            Case 4778
                Return "Mo..So    Der abgekürzte Name des Wochentages"
            Case 4779
                Return "Montag.So Der Name des Wochentages"
            Case 4780
                Return "0...23    Die Stunde"
            Case 4781
                Return "00..23    Die Stunde"
            Case 4782
                Return "0...59    Die Minute"
            Case 4783
                Return "00..59    Die Minute"
            Case 4784
                Return "0...59    Die Sekunde"
            Case 4785
                Return "00..59    Die Sekunde"

            ' 4800 to 4810 are the messages for creating a number range. 4801 to 4803 are input
            ' checks, 4806 to 4809 storage failures, and 4810 success. 4809 ends with a space so a
            ' detail can follow.
            Case 4800
                Return "Nummernkreis konnte nicht erstellt werden"
            Case 4801
                Return "Bitte einen Pfad/Namen für den Nummernkreis wählen"
            Case 4802
                Return "Bitte einen Nummernkreistyp wählen"
            Case 4803
                Return "Bitte eine Schrittweite >0 wählen"
            ' 4804 ends and 4805 starts with a space, so a name placed between them reads "Der
            ' Nummernkreis R1 besteht bereits in diesem Verzeichnis".
            Case 4804
                Return "Der Nummernkreis "
            Case 4805
                Return " besteht bereits in diesem Verzeichnis"
            Case 4806
                Return "Nummernkreis DB nicht erstellt"
            Case 4807
                Return "Konnte Tabelle für Nummernkreis nicht erstellen"
            Case 4808
                Return "konnte Nummernkreisinfos nicht in der DB ablegen"
            Case 4809
                Return "Konnte Nummernkreis Infos nicht lesen "
            Case 4810
                Return "Nummernkreis wurde erstellt"
            ' A file dialog filter: the text before the pipe is the name shown, and the text after
            ' it is the pattern. Only the name may be translated, and "*.wnd" must stay the same
            ' in every table. A filter with an odd number of pipe-separated parts makes
            ' FileDialog.Filter throw ArgumentException.
            Case 4820
                Return "WPB Nummernkreise|*.wnd"
            Case 4821
                Return "Bitte einen Namen eingeben"
            ' 4822 and 4823 prompt for the server connection and the table name. 4726, 4727 and
            ' 4832 return related table labels.
            Case 4822
                Return "SQL Server Verbindungszeichenfolge"
            Case 4823
                Return "Name der Tabelle die erstellt werden soll"
            ' 4830 and 4831 name the two store kinds, matching the file-based heading 4710 and the
            ' server-based heading 4720.
            Case 4830
                Return "SQLite-Nummernkreis"
            Case 4831
                Return "MSSql Nummernkreis"

            Case 4832
                Return "Tabelle"

            ' 4835 and 4836 are labels for a new increment and a new offset. They pair with 4744
            ' and 4746, which name the same two values.
            Case 4835
                Return "Schrittweite Neu"
            Case 4836
                Return "Offset Neu"

            ' 4840 to 4844 start with a semicolon (4843 with a space) so each can be appended to a
            ' summary line. Example: " ;Schrittweite " & "2" reads " ;Schrittweite 2". 4842 and
            ' 4844 return the same text.
            Case 4840
                Return " ;Schrittweite "
            Case 4841
                Return ";Start bei 0"
            Case 4842
                Return ";Offset "
            Case 4843
                Return " einmalig"
            Case 4844
                Return ";Offset "


            ' 4880 and 4884 end with a space, and 4886 and 4887 with a colon, so a detail can be
            ' appended: 4886 & " " & detail reads "Fehler Nummernkreis: " followed by the detail.
            Case 4880
                Return "Konnte Nummernkreis definition nicht aus DB lesen "
            Case 4881
                Return "Zum einfügen dieser Nummer bitte in den Word-Optionen Ihren Namen und Ihre Initialien definieren"
            Case 4882
                Return "Fehler beim Abfragen des Zeitbereichs für diesen Nummernkreis"
            ' The text ends with "= " so a type name appended after it is separated from the
            ' equals sign.
            Case 4883
                Return "Abrufen einer Nummer aus vergangener Zeitperiode ist nicht möglich. Nummernkreis Art = "
            Case 4884
                Return "Konnte nächste Nummer des Nummernkreises nicht reservieren "
            Case 4885
                Return "Konnte nächste Nummer nicht abrufen"
            Case 4886
                Return "Fehler Nummernkreis:"
            Case 4887
                Return "Fehler einfügen Nummer in Dokument:"

            ' Every number without a case lands here, including zero and negative values. ".." is
            ' visible on a control, unlike an empty string, so a gap in the table shows up on
            ' screen.
            Case Else
                Return ".."
        End Select


    End Function
    'english
    Friend Function Getlangtext_english(ByRef textrefnumber As Int32) As String

        ' Unlike the German and Dutch tables this one is Friend, so other code in the same
        ' assembly can fetch an English text directly, without going through the language setting.
        Select Case textrefnumber
            ' The English table mostly follows the German numbering entry for entry. 155 has no
            ' case here, and 12 exists here and in Dutch but not in German.
            Case 101
                Return "Load / Save the settings For all buttons from / To path"
            Case 102
                Return "Load Settings"
            Case 103
                Return "Save Settings As"
            Case 104
                Return "Your Print-Button-ID"
            Case 105
                Return "Unlock Code"
            Case 106
                Return "Language"
            Case 107
                Return "Your Print-Button-ID will be automatically Set On the second page Of the Shareit order form. If you need more than one license, please note all your Print-Button-IDs And fill out the box On the second page Of the order form manually. You will be given a quantity discount For more licenses."
            ' The ampersand is not shown; it makes Alt+O the access key in Windows Forms button or
            ' label text.
            Case 108
                Return "&OK"
            ' "&CANCEL" gives Alt+C as the access key, while German uses Alt+A for the same
            ' number.
            Case 109
                Return "&CANCEL"
            Case 110
                Return "Settings"
            Case 111
                Return "Unlock Word-Print Button"
            Case 112
                Return "Print Button 1 Settings"
            Case 113
                Return "Print Button 2 Settings"
            ' Several English entries, such as 115 to 119, start in lower case. Letter case is
            ' part of each literal, and nothing in this module adjusts it.
            Case 115
                Return "split document"
            Case 116
                Return "even pages only"
            Case 117
                Return "odd pages only"
            Case 119
                Return "print pages"
            Case 121
                Return "Print envelope"
            Case 122
                Return "Print label"
            Case 123
                Return "Mail Merge Dialog"
            Case 124
                Return "Insert stamp"
            Case 127
                Return "Enter Optional user message here"
            Case 128
                Return "Enter button caption here"
            ' Here 12 also matches and returns "Advanced Settings". German has no case 12, so
            ' Getlangtext(12) gives ".." when German is set.
            Case 12, 129
                Return "Advanced Settings"
            Case 130
                Return "Enter Optional button tooltip text here"
            Case 131
                Return "Remove button"
            Case 132
                Return "Choose printer, tray, color, duplex..."
            Case 133
                Return "Print Option"
            ' 134 has no leading space here, unlike German. 170 returns "site1", so in English 134
            ' and 170 are different texts.
            Case 134
                Return "Page 1"
            Case 135
                Return "Other pages"
            Case 136
                Return "Pages"
            Case 137
                Return "Choose printer"
            Case 139
                Return "No Next print action"
            Case 140
                Return "Duplex manual"
            Case 141
                Return "Show print dialog"
            Case 142
                Return "Direct print"
            Case 143
                Return "Show print preview"
            Case 144
                Return "Copies To print"
            ' The English sample writes spaces around the comma and the hyphen, so the hint the
            ' user sees differs from the German "1,5 oder 1-5".
            Case 145
                Return "Pages (1, 5 Or 1 - 5)"
            Case 146
                Return "Draft"
            Case 147
                Return "Next print action"
            Case 148
                Return "Document stamp"

            Case 149
                Return "Button visible"
            Case 150
                Return "Error While open"
            Case 151
                Return "Printer Not found"
            Case 152
                Return "You chose a New printer but no print Option. Select a print Option now."
            Case 153
                Return "You chose a New printer but no tray. Select a tray now."
            Case 154
                Return "You chose a New printer but no duplex Option. Select a duplex Option now."
            ' This table has no case 155, so 155 returns ".." here while German returns a text.
            Case 156
                Return "couldn't save the settings"
            Case 157
                Return "The file couldn't be loaded. The file doesn't exist, or you didn't have any access to this path."
            Case 158
                Return "Please use a path you have access to."
            Case 159
                Return "you chose split document or more than one page from tray one. This functions can not be used with the print pages settings."
            ' The caller supplies the spaces: "Time left for trial" & " " & 14 & " " & "days"
            ' reads "Time left for trial 14 days".
            Case 160
                Return "Time left for trial"
            Case 161
                Return "days"
            Case 162
                Return "Standard license"
            Case 163
                Return "Advanced license"
            Case 164
                Return "saved."
            Case 165
                Return "this printer is supporting no duplex function. Choose >even only< >odd only< or >--<."
            Case 166
                Return "this printer is supporting no color function. choose >--<."


            Case 170
                Return "site1"
            Case 171
                Return "rest of"
            Case 172
                Return "Show standard printer dialog"
            Case 173
                Return "Settings"
            ' 175 contains two spaces before "expired" and none at its end. 175 & " " & 10 & 176
            ' reads "Your trial period  expired 10 days ago. ...", and without the caller's space
            ' it becomes "expired10".
            Case 175
                Return "Your trial period  expired"
            ' 1 second per expired day, so 10 days late means a 10 second delay. The text only
            ' states it.
            Case 176
                Return " days ago. The print will be delayed 1s per day. Please order a license in the options menue."
            Case 177
                Return "Yes, I need the stamp function and order the advanced version"
            Case 180
                Return "Gen. settings"
            Case 181
                Return "Button"
            Case 190
                Return "Sort"
            Case 191
                Return "Print reverse"
            Case 195
                Return "Hide/show all stamps"
            ' The English texts are singular only for one page, "1 page per sheet", and plural
            ' "pages" from 2 on. The numeric pattern 1, 2, 4, 6, 8, 16 is the same as in German.
            Case 200
                Return "1 page per sheet"
            Case 201
                Return "2 pages per sheet"
            Case 202
                Return "4 pages per sheet"
            Case 203
                Return "6 pages per sheet"
            Case 204
                Return "8 pages per sheet"
            Case 205
                Return "16 pages per sheet"
            'serienbrief
            Case 250
                ' "Mail merge print of " & "12" & "data " reads "Mail merge print of 12data "; 251
                ' has no leading space of its own.
                Return "Mail merge print of "
            Case 251
                Return "data "
            Case 252
                Return "Mail merge print"

            'duplex
            Case 300
                Return "Duplex off"
            ' 301 to 304 return the same strings as in German, "Duplex mode 1" to "Duplex mode 4",
            ' so these four read the same in both tables.
            Case 301
                Return "Duplex mode 1"
            Case 302
                Return "Duplex mode 2"
            Case 303
                Return "Duplex mode 3"
            Case 304
                Return "Duplex mode 4"
            Case 305
                Return "Word manual duplex"
            Case 306
                Return "Duplex"


            Case 310
                Return "Colormode"
            Case 311
                Return "monochrom"
            Case 312
                Return "color"

            Case 320
                Return "Please wait while loading"
            Case 321
                Return "load settings always from this path?"
            Case 322
                Return "use this settings at next startup?"

            Case 400
                Return "First page"
            Case 401
                Return "Last page"
            Case 402
                Return "Even pages"
            Case 403
                Return "Odd pages"
            Case 404
                Return "Distance from bottom"
            Case 405
                Return "Position in the Document"
            Case 406
                Return "Behind the text"
            Case 407
                Return "Size"

            ' 420 to 424 keep the German order from smallest to largest, from "Miniature" to
            ' "Huge". The offset from 420 still gives the rank.
            Case 420
                Return "Miniature"
            Case 421
                Return "Small"
            Case 422
                Return "Medium"
            Case 423
                Return "Big"
            Case 424
                Return "Huge"

            Case 430
                Return "Square"
            Case 431
                Return "Rectangular"
            Case 432
                Return "Round"
            Case 433
                Return "Ellipse"

            ' The same grid rule holds here: row 1, column 2 gives 450 + 3 + 2 = 455, "Middle
            ' right".
            Case 450
                Return "Top left"
            Case 451
                Return "Top center"
            Case 452
                Return "Top right"
            Case 453
                Return "Middle left"
            Case 454
                Return "Middle center"
            Case 455
                Return "Middle right"
            Case 456
                Return "Bottom left"
            Case 457
                Return "Bottom center"
            Case 458
                Return "Bottom right"
            Case 459
                Return "Absolut topleft"
            Case 460
                Return "Ignore margin"
            Case 461
                Return "Fixed size"
            Case 462
                Return "Hold in document"
            Case 463
                Return "Use a picture file"
            Case 470
                Return "Stamps"
            Case 471
                Return "Set up all"
            Case 472
                Return "All stamps created"
            Case 473
                Return "Stamp name"
            Case 474
                Return "Name of stamps separatet by comma"
            'passwort
            Case 500
                Return "Password"
            Case 501
                Return "Insert password."
            Case 502
                Return "password protected."
            Case 503
                Return "Wrong password"
            Case 504
                Return "no password needed."
            Case 505
                Return "Access to this Setting window."
            Case 506
                Return "used password"
            Case 507
                Return "password active"
            'debug
            Case 510
                Return "Debug mode is now active. To deaktivate, restart MS-Word."
            'log
            Case 600
                Return "Any problems? send this log to info@vendor.example"
            Case 601
                Return "Log-Entrys"
            'schachtwahl
            Case 700
                Return "Printer and trays"
            Case 701
                Return "Printer driver settings  (Set duplex, colormode, paper.. whatever you want)"
            Case 702
                Return "Use special print driver settings for the print job"
            Case 703
                Return "After printing restore print driver settings to default values"
            Case 704
                Return "reload printer (select only if your settings take no effect)"
            Case 705
                Return "activating of this option delayed the printout, because Word is reloading the printer first. At some systems this will be necessary to take the driver settings effect for the print job."
            'licence
            Case 800
                Return "To use Word-Print-Buttons install the .Net Framework 3.5 from the Microsoft page"
            ' 801 and 802 each have single spacing here, unlike the German 801 with three spaces.
            Case 801
                Return "Unlock standard version"
            Case 802
                Return "Unlock advanced version"
            Case 803
                Return "Get a offer"
            Case 804
                Return "use the free version"
            Case 810
                Return "Caption of button standard dialog"
            Case 811
                Return "Caption of button hide/show stamps"
            Case 812
                Return "Caption of button settings"
            Case 813
                Return "limited print driver access. (duplex and color only)"
            Case 814
                Return "small toolbar"
            ' 820 returns "Licence" here and "Registrieren" in German. The number is the same, but
            ' the wording differs by table.
            Case 820
                Return "Licence"
            'erste schritte
            Case 830
                Return "First Steps"
            Case 831
                Return "Advanced Settings"
            Case 832
                Return "Use Stamps"
            'geschützte docs
            Case 840
                Return "Protected Documents"
            Case 841
                Return "suspend cover if needed"
            Case 842
                Return "passwords"
            Case 843
                Return "protect again after print/insert stamp"
            Case 844
                Return "do not suspend cover"
            '-------------------------------------------------------------
            'seitenbereich 1000-1999
            Case 1001
                Return "Page range"
            Case 1002
                Return "All"
            Case 1003
                Return "Current page"
            Case 1004
                Return "Selection"
            Case 1005
                Return "Page(s)"
            ' 1006 "From" has no colon, while 1007 "To:" has one. German gives both a colon.
            Case 1006
                Return "From"
            Case 1007
                Return "To:"
            Case 1008
                Return "Open file after publishing"

            Case 1010
                Return "Publish what"
            Case 1011
                Return "Document"
            Case 1012
                Return "Document showing markup"
            Case 1013
                Return " (Document prop.  Bitmap text)"
            Case 1014
                Return "restricted permissions"
            Case 1015
                Return "TM"
            Case 1016
                Return "Document structure tags"
            Case 1017
                Return "ISO19005-1"
            Case 1018
                Return "Bitmap text "
            Case 1019
                Return "Encrypt document"
            Case 1020
                Return "Include non-printing information"
            Case 1021
                Return "Create bookmarks using"
            Case 1022
                Return "Headings"
            Case 1023
                Return "Word bookmarks"
            Case 1024
                Return "Document properties"
            Case 1025
                Return "Document structure tags for accessibility"

            Case 1030
                Return "PDF options"
            Case 1031
                Return "compliant (PDF/A)"
            Case 1032
                Return "when fonts may not be embedded"
            Case 1033
                Return "Encrypt the document with a password"
            Case 1035
                Return "XPS-Document options"
            Case 1036
                Return "Preserve restricted permissions in XPS"
            Case 1040
                Return "Optimize Standard"
            Case 1041
                Return "Publishing online and printing"
            Case 1042
                Return "Optimize Minimum size"
            Case 1043
                Return "publishing online"
            Case 1044
                Return "Open file after publishing"
            Case 1045
                Return "Options"
            Case 1046
                Return "read only"
            Case 1047
                Return "form data only"
            Case 1048
                Return "open password"
            Case 1049
                Return "change password"
            Case 1050
                Return "Save As"
            Case 1051
                Return "File Type"
            Case 1052
                Return "Filename:"
            Case 1053
                Return "Filepath"
            Case 1054
                Return "Choose Path"
            Case 1055
                Return "Suggest read only when open"
            Case 1056
                Return "Save form data only"
            Case 1057
                Return "Document open password:"
            Case 1058
                Return "Document change password:"
            Case 1059
                Return "You choose Save form data only. The current dokument contains no form. OK = Save the document without form data. Cancel = do not save."
            Case 1060
                Return "Word-Document"
            Case 1061
                Return "Word Macro-Enabled Document"
            Case 1062
                Return "Word 97-2003 Document"
            Case 1063
                Return "PDF"
            Case 1064
                Return "XPS-Document"
            Case 1065
                Return "Word Xml-Document"
            Case 1066
                Return "PDF and Word-Dokument"
            Case 1067
                Return "XPS and Word-Dokument"
            Case 1068
                Return "Save both, the source document and the export file."
            Case 1069
                Return "Save as"
            Case 1070
                Return "--"
            Case 1071
                Return "User"
            Case 1072
                Return "Document"
            ' 1073 returns "Dokument" here as well, so in this table 1072 ("Document") and 1073
            ' are different strings.
            Case 1073
                Return "Dokument"
            Case 1074
                Return "Date"
            Case 1075
                Return "Date"
            Case 1076
                Return "Date"
            Case 1077
                Return "Date"
            ' An empty string is a real entry and differs from the ".." for unknown numbers; 4731
            ' and 4750 also return "".
            Case 1090
                Return ""
            Case 1091
                Return "Type in"
            Case 1092
                Return "name"
            Case 1093
                Return "Author"
            Case 1094
                Return "ddmmyy"
            Case 1095
                Return "day of week"
            Case 1096
                Return "month name"
            Case 1097
                Return "year"


            'toolbar weg
            Case 1080
                Return "Word-Print-Buttons was destroyed from the toolbar. Choose OK to rebuild the toolbar at next start of Word. If you see this Message more times, be sure to have write access to Normal.dot."
            Case 1081
                Return "Word-Print-Buttons reactivate toolbar"

            '----------------------------------------------------------------------------------------------
            'einrichtfenster 2000
            Case 2000
                ' 2000 and 3004 both return "Print Buttons" here. In German the two numbers
                ' differ.
                Return "Print Buttons"
            'seitenreiter
            Case 3000
                Return "Printing"
            Case 3001
                Return "Settings"
            Case 3002
                Return "Help"
            ' 3003 "Public Settings" here is the counterpart of German "Allgemein". The meaning of
            ' this tab caption is carried by the number, not the wording.
            Case 3003
                Return "Public Settings"
            Case 3004
                Return "Print Buttons"
            Case 3005
                Return "Watermark / Stamps"

            ' The language names follow the table, not the language named: under English, 3021
            ' reads "German".
            Case 3020
                Return "English"
            Case 3021
                Return "German"
            Case 3022
                Return "Dutch"
            Case 3023
                Return "lg_fr"
            Case 3024
                Return "lg_sp"
            Case 3025
                Return "lg_port"
            Case 3026
                Return "lg_enus"
            Case 3027
                Return "lg_free"
            Case 3028
                Return "lg_free"
            Case 3029
                Return "Choose your language"

            Case 3030
                Return "Normal toolbar"
            Case 3031
                Return "Show buttons side by side"
            Case 3032
                Return "Short toolbar"
            Case 3033
                Return "Space-saving popup-menue"

            Case 3040
                Return "Edit entry"

            Case 3050
                Return "Demo version"
            Case 3051
                Return "Free version"
            Case 3052
                Return "Standard version"
            Case 3053
                Return "Advanced version"

            Case 3060
                Return "Video tutorials"
            Case 3061
                Return "on www.vendor.example"
            ' 3070 and 3506 both return "Button action" here, while German words them differently.
            ' An English user cannot tell the two apart by text.
            Case 3070
                Return "Button action"

            'schachtwahl
            Case 3100
                Return "Tray for first and other pages"

            'vba-makro seite3
            Case 3200
                Return "Running VBA.Macro"

            'button
            Case 3300
                ' 3300 has no trailing space in English, unlike German 3300. Text joined after it
                ' needs its own separator here.
                Return "Button View and Action"
            Case 3301
                Return "Used printer for"
            Case 3302
                Return "Settings for"

            Case 3390
                Return "Options for insert stamp and tray settings"
            'seite4 konfig
            Case 3400
                Return "Settings"
            Case 3401
                Return "Actions"
            Case 3402
                Return "Options"
            Case 3403
                Return "Remove protection"
            Case 3404
                Return "Current settings file "
            Case 3405
                Return "License info:"
            Case 3406
                Return "Online video tutorials:"

            ' The button and stamp blocks use the same offsets as in German. For example, 3409 +
            ' 10 = 3419, both "Copy".
            Case 3407
                Return "Add a Button"
            Case 3408
                Return "Add a new button to list"
            Case 3409
                Return "Copy"
            Case 3410
                Return "Current button settings"
            Case 3411
                Return "Insert"
            Case 3412
                Return "copied settings."
            Case 3413
                Return "Position"
            Case 3414
                Return "Move button to other position"
            Case 3415
                Return "Delete"
            Case 3416
                Return "Delete current button"

            Case 3417
                Return "Add a Watermark"
            Case 3418
                Return "Add a new Stamp/Watermark to the list"
            Case 3419
                Return "Copy"
            Case 3420
                Return "Current stamp settings"
            Case 3421
                Return "Insert"
            Case 3422
                Return "copied settings."
            Case 3423
                Return "Delete"
            Case 3424
                Return "Delete current Stamp"

            Case 3425
                Return "Tasks"
            Case 3426
                Return "Manual stamps"
            Case 3427
                Return "Comma separated names of manual stamps"
            Case 3428
                Return "All stamps off"
            Case 3429
                Return "All stamps in the document will be made invisible."

            'Button in Toolbar mit Bild
            Case 3500
                Return "Display in the toolbar"
            Case 3501
                Return "The button will be only displayed in the Toolbar, if this option is active"
            Case 3502
                Return "Button in toolbar visible"
            Case 3503
                Return "Button in toolbar invisible"
            Case 3504
                Return "Choose a toolbar icon"
            Case 3505
                Return "Icon nr."
            Case 3506
                Return "Button action"
            Case 3507
                Return "Optional settings"
            Case 3508
                Return "Advanced button settings"
            Case 3509
                Return "Password protection for this button"
            Case 3510
                Return "Password protected"
            Case 3511
                Return "The settings can be changed only in use of the password"
            Case 3512
                Return "Insert password"
            Case 3513
                Return "Click here to insert the password"
            Case 3514
                Return "Option in use as a button from external file"
            Case 3515
                Return "Show button in toolbar"
            ' 3516 is a short caption here ("Bind button"), while German gives a full sentence.
            ' The width of this entry varies greatly between tables.
            Case 3516
                Return "Bind button"
            Case 3517
                Return "Toolbar position"
            Case 3518
                Return "Add button at the end of toolbar"
            Case 3519
                Return "Allow delete"
            Case 3520
                Return "The user can remove the button from his toolbar"
            ' 3528 to 3530 repeat 3521 to 3523 for after printing. 3522 and 3529 both return
            ' "Macro active".
            Case 3521
                Return "Before print macro"
            Case 3522
                Return "Macro active"
            Case 3523
                Return "Calling VBA-Macro before print"
            Case 3524
                Return "Name of the function"
            Case 3525
                Return "Click here to define the name of the function"
            Case 3526
                Return "Warning message"
            Case 3527
                Return "Shows a warning message if the macro function was not found"
            Case 3528
                Return "After print macro"
            Case 3529
                Return "Macro active"
            Case 3530
                Return "Calling VBA-Macro after print"

            Case 3600
                Return "Printer"
            Case 3601
                Return "Load printerlist"
            Case 3602
                Return "Refresh and list all available printers"
            Case 3603
                Return "Optional basic settings for this printer"
            Case 3604
                Return "Before print settings"
            Case 3605
                Return "Set default settings for this printer for printing"
            Case 3606
                Return "Set special settings like duplex, color, cutter before print the document."
            Case 3607
                Return "Printer settings"
            Case 3608
                Return "Click to define the settings"
            Case 3609
                Return "After print settings"
            Case 3610
                Return "Set special settings after the document is printed"
            Case 3611
                Return "Default settings"
            Case 3612
                Return "Set default settings for this printer after the document is printed"
            Case 3613
                Return "Defined settings"
            Case 3614
                Return "The printer settings will be restored to this settings"

            Case 3615
                Return "Page orientation: "
            Case 3616
                Return "do not set, use actual printer settings"
            Case 3617
                Return "Landscape"
            Case 3618
                Return "90 degree contraclockwise"
            Case 3619
                Return "Portrait"
            Case 3620
                Return "Standard orientation"
            Case 3621
                Return "Reverse Landscape"
            Case 3622
                Return "90 degree clockwise"
            Case 3623
                Return "Reverse Portrait"
            Case 3624
                Return "180 degree rotated"

            Case 3625
                Return "One / Both -sided print: "
            Case 3626
                Return "One-Sided print"
            Case 3627
                Return "Print only on one side of the paper"
            Case 3628
                Return "Both-Sided print"
            Case 3629
                Return "flips along the edge parallel to papers long side"
            Case 3630
                Return "flips along the edge parallel to papers short side"
            Case 3631
                Return "Both-Sided manually print"
            Case 3632
                Return "Load the paper new"

            Case 3633
                Return "Color / Monochrom: "
            Case 3634
                Return "Monochrom"
            Case 3635
                Return "Coor settings"
            Case 3636
                Return "Gray scale"
            Case 3637
                Return "Color"

            Case 3638
                Return "Stapling: "
            ' For example, 3639 & " " & 3640 reads "A single staple in the lower-left corner".
            Case 3639
                Return "A single staple"
            Case 3640
                Return "in the lower-left corner"
            Case 3641
                Return "in the lower-right corner"
            Case 3642
                Return "Two staples"
            Case 3643
                Return "along the lower edge"
            Case 3644
                Return "along the left edge"
            Case 3645
                Return "along the right edge"
            Case 3646
                Return "along the upper edge"
            Case 3647
                Return "in the upper-left corner"
            Case 3648
                Return "in the upper-right corner"
            Case 3649
                Return "Not stapled"
            Case 3650
                Return "Multiple staples"
            Case 3651
                Return "along the fold line (saddle-stitch)"

            'stempel
            Case 3700
                Return "Watermark / Stamp type"
            Case 3701
                Return "Design"
            Case 3702
                Return "Create a stamp"
            Case 3703
                Return "Graphic"
            Case 3704
                Return "Select File"
            Case 3705
                Return "Choose a existing graphic"
            Case 3706
                Return "Insertion position and option"
            Case 3707
                Return "Insertion position in the document"
            Case 3708
                Return "ignore page margins"
            Case 3709
                Return "use original size."
            Case 3710
                Return "Stamp will be included in the document"
            Case 3711
                Return "Insert as Watermark"
            Case 3712
                Return "Use on the following pages"
            Case 3713
                Return "Insert the text here"
            Case 3714
                Return "Figure of the Stamp"


            Case 3800
                Return "Save under the defined path"
            Case 3801
                Return "Open a file dialoge to choose a path"
            Case 3802
                Return "File select"
            Case 3803
                Return "Define a path"
            Case 3804
                Return "Document"
            Case 3805
                Return "The complete document"
            Case 3806
                Return "only the selection"
            Case 3807
                Return "Only the current page"
            Case 3808
                Return "Define the page range "

            Case 3900
                Return "Document"
            ' 3901 and 3902 form a title/description pair, as do 3905 and 3906. The odd-then-even
            ' pattern matches German.
            Case 3901
                Return "All pages"
            Case 3902
                Return "Print the complete document"
            Case 3903
                Return "Selected text"
            Case 3904
                Return "Print only the selected area"
            Case 3905
                Return "Actual page"
            Case 3906
                Return "Print only the current page"
            Case 3907
                Return "Print user defined area"
            Case 3908
                Return "Define the pages to print "
            Case 3909
                Return "Document settings"
            Case 3910
                Return "Print tabel of settings and values"
            Case 3911
                Return "Markup list"
            Case 3912
                Return "Print markup list only"
            Case 3913
                Return "Format templates"
            Case 3914
                Return "List of used format templates"
            Case 3915
                Return "Print odd pages only"
            Case 3916
                Return "Print even pages only"
            Case 3917
                Return "Sorted"
            Case 3918
                Return "Separate"
            Case 3919
                Return "Sorted reverse order"
            Case 3920
                Return "Separate reverse order"
            Case 3921
                Return "Tray selection is active"
            Case 3922
                Return "Set firstpagetray"
            Case 3923
                Return "Do unprotect documents if needed"
            Case 3924
                Return "If document is protected, unprotect it to set tray / insert stamp"

            Case 4000
                Return "Add Stamp / Watermark"
            Case 4001
                Return "Choose Stamps"
            ' 4010 and 4011 each end with a space; joined they read "Do unprotect Do reprotect ".
            Case 4010
                Return "Do unprotect "
            Case 4011
                Return "Do reprotect "
            Case 4012
                Return "Password:"
            Case 4013
                Return "Set always tray/stamp"
            Case 4020
                Return "Insert "
            ' The trailing space separates the name: 4021 & "B2" reads "Insert settings from
            ' Button B2".
            Case 4021
                Return "Insert settings from Button "
            Case 4022
                Return "Insert Button settings:"
            ' "External button  " & "B1" & " is not removeable from list" keeps a gap on each side
            ' of the name, because each text carries its own space.
            Case 4023
                Return "External button  "
            Case 4024
                Return " is not removeable from list"
            Case 4025
                Return "Delete button"
            ' "Remove Button " & "B1" & " from list?" reads "Remove Button B1 from list?". The
            ' spaces at the joins come from these two texts, so trimming either one runs the words
            ' together.
            Case 4026
                Return "Remove Button "
            Case 4027
                Return " from list?"
            Case 4028
                Return "Define new position"

            ' For example, 4030 & "B1" & 4031 reads "Settings for B1 will be set". The spaces on
            ' both sides of the name come from the two texts.
            Case 4030
                Return "Settings for "
            Case 4031
                Return " will be set"
            ' For example, 4032 & "B1" & 4033 reads "Now settings for B1 defined".
            Case 4032
                Return "Now settings for "
            Case 4033
                Return " defined"
            Case 4034
                Return "Settings are not for "

            Case 4040
                Return "Default settings for "
            Case 4041
                Return " will be set"
            Case 4050
                Return "Define name of macro"

            Case 4060
                Return " Not at protected documents"
            Case 4061
                Return " also at protected documents"

            Case 4062
                Return "No tray selection"
            Case 4063
                Return "No tray / stamp "

            ' 4070 & 4072 reads "End of the toolbar  removable; " with two spaces, because both
            ' pieces carry a space at the join.
            Case 4070
                Return "End of the toolbar "
            Case 4071
                Return "Begin of the toolbar "
            Case 4072
                Return " removable; "
            ' For example, 4074 & "MyMacro" reads "MacroBP 'MyMacro"; any closing apostrophe comes
            ' from the caller.
            Case 4073
                Return "MacroBP warning '"
            Case 4074
                Return "MacroBP '"
            Case 4075
                Return "MacroAP warning '"
            Case 4076
                Return "MacroAP '"

            Case 4080
                Return "Insert "
            Case 4081
                Return "Stamp "
            Case 4082
                Return "Apply settings of stamp "
            Case 4083
                Return "Insert stamp settings"
            Case 4084
                Return "Remove Stamp "
            Case 4085
                Return " from list?"
            Case 4086
                Return "Remove Stamp"

            '----------------------------------------------------------------------------------------------
            'options für druck, exportfile 4000
            Case 4100
                Return "Print drawings created in Word"
            Case 4101
                Return "Print background colors and images"
            Case 4102
                Return "Print document properties"
            Case 4103
                Return "Print hidden text"
            Case 4104
                Return "Update fields before printing"
            Case 4105
                Return "Update linked data before printing"
            Case 4106
                Return "Error messages while printing"

            Case 4109
                Return "Can hide error messages like out of margins"
            'ComCommand etc
            Case 4110
                Return "Drawings"
            Case 4111
                Return "Backgrounds"
            Case 4112
                Return "Properties"
            Case 4113
                Return "HiddenText"
            ' 4114 and 4115 end with a period here, while 4124 and 4125 end without one. So "-" &
            ' 4114 gives "-RefrFields.", but 4124 returns "-RefrFields".
            Case 4114
                Return "RefrFields."
            Case 4115
                Return "UpdLinkedDatas."
            Case 4116
                Return "ErrorMessage"

            ' Each of 4120 to 4126 is the text of the number 10 lower with a leading hyphen, for
            ' example "Drawings" and "-Drawings".
            Case 4120
                Return "-Drawings"
            Case 4121
                Return "-Backgrounds"
            Case 4122
                Return "-Properties"
            Case 4123
                Return "-HiddenText"
            Case 4124
                Return "-RefrFields"
            Case 4125
                Return "-UpdLinkedDatas"
            Case 4126
                Return "-ErrorMessage"

            'Word Datei
            Case 4130
                ' The same +10/+20 pattern as in German applies. For example, 4132 "Print pages in
                ' reverse order", 4142 "Reverse", 4152 "-Reverse".
                Return "Use draft quality"
            Case 4131
                Return "Print in background"
            Case 4132
                Return "Print pages in reverse order"
            Case 4133
                Return "Print XML tags"
            Case 4134
                Return "Print field code instead of their values"
            Case 4135
                Return "Allow fields containing tracked changes to update before printing"
            Case 4136
                Return "Print on front of the sheet for duplex printing"
            Case 4137
                Return "Print on back of the sheet for duplex printing"
            Case 4138
                Return "Scale content for A4 or 8,5x11'' paper sizes"
            Case 4139
                Return "Print comments at the end of the document"
            Case 4140
                Return "Draft"
            Case 4141
                Return "BackgrPrinting"
            Case 4142
                Return "Reverse"
            Case 4143
                Return "XML"
            Case 4144
                Return "FieldFunc"
            Case 4145
                Return "TrChanges"
            Case 4146
                Return "FrontSide"
            Case 4147
                Return "BackSide"
            Case 4148
                Return "Scale"
            Case 4149
                Return "Comment"

            ' 4150 to 4159 are 4140 to 4149 plus 10, each with a leading hyphen, for example
            ' "Draft" and "-Draft".
            Case 4150
                Return "-Draft"
            Case 4151
                Return "-BackgrPrinting"
            Case 4152
                Return "-Reverse"
            Case 4153
                Return "-XML"
            Case 4154
                Return "-FieldFunc"
            Case 4155
                Return "-TrChanges"
            Case 4156
                Return "-FrontSide"
            Case 4157
                Return "-BackSide"
            Case 4158
                Return "-Scale"
            Case 4159
                Return "-Comment"
            Case 4160
                Return "Print PostScript over text"
            Case 4161
                Return "Print only the data from a form"
            Case 4170
                Return "PsOverText"
            Case 4171
                Return "FormData"
            ' 4180 and 4181 are 4170 and 4171 with a leading hyphen.
            Case 4180
                Return "-PsOverText"
            Case 4181
                Return "-FormData"
            'allg objekte
            Case 4190
                Return "Print options"
            Case 4191
                Return "Advanced Print options"

            Case 4192
                Return "Document"

            'objekte verkleinern
            Case 4200
                Return "No zoom"
            Case 4201
                Return "do not zoom page"
            Case 4202
                Return "zoom page to the selected papersize "

            Case 4500
                Return "folding mark"
            Case 4501
                Return "27mm letterhead"
            Case 4502
                Return "insert folding mark type A before printing"
            Case 4503
                Return "45mm letterhead"
            Case 4504
                Return "insert folding mark type B before printing"
            Case 4505
                Return "xx mm letterhead"
            Case 4506
                Return "define own position of folding mark"
            Case 4507
                Return "user def folding mark"
            Case 4508
                Return "click here to define position of folding mark"
            Case 4509
                Return "remove folding mark"
            Case 4510
                Return "remove folding mark after printing"

            Case 4530
                Return "paper punch mark"
            Case 4531
                Return "centered paper punch mark"
            Case 4532
                Return "insert paper punch mark bevore printing"
            Case 4533
                Return "remove paper punch mark"
            Case 4534
                Return "remove paper punch mark after printing"

            Case 4550
                Return "Header/Footer"
            Case 4551
                Return "hide header"
            Case 4552
                Return "hide header before print (preprinted paper)"
            Case 4553
                Return "unhide header"
            Case 4554
                Return "unhide header after printing"
            Case 4555
                Return "hide footer"
            Case 4556
                Return "hide footer before print (preprinted paper)"
            Case 4557
                Return "unhide footer"
            Case 4558
                Return "unhide footer after printing"


            Case 4600
                Return " position top / bottom folding mark in mm"
            Case 4601
                Return "mm"

            Case 4620
                Return "27mm head"
            Case 4621
                Return "45mm head"
            Case 4622
                Return "mm"
            ' 4625 "on" & 4623 " / off" reads "on / off", and 4630 "off" & 4631 " / on" reads "off
            ' / on". The leading space and slash belong to the second word.
            Case 4623
                Return " / off"
            ' For example, 4624 & 4625 & 4623 reads "folding mark on / off".
            Case 4624
                Return "folding mark "
            Case 4625
                Return "on"
            Case 4626
                Return "paper punch mark "
            Case 4630
                Return "off"
            Case 4631
                Return " / on"
            Case 4632
                Return "header "
            Case 4633
                Return "footer "

            'numbers Fortlaufende nummer
            Case 4700
                Return "Consecutive number"
            Case 4701
                Return "Number Group"
            Case 4702
                Return "Type / Options of number group"
            Case 4703
                Return "Format Number"
            Case 4704
                Return "number group"
            Case 4705
                Return "Add number group"
            Case 4706
                Return "Create number group"
            Case 4707
                Return "Add a new consecutive number to the list"
            Case 4710
                Return "use SQLite DB for handle number group"
            Case 4711
                Return "4711 ..."
            Case 4712
                Return "SQL Lite activ"
            Case 4713
                Return "use multi user filebased database"
            Case 4714
                Return "SQLite file"
            Case 4715
                Return "choose / create number group."

            Case 4720
                Return "use SQL-Server database"
            Case 4721
                Return "4721 ..."
            Case 4722
                Return "MS-SQL activ"
            Case 4723
                Return "use server based multi user database"
            Case 4724
                Return "access settings"
            Case 4725
                Return "configure server access."
            Case 4726
                Return "tabel"
            Case 4727
                Return "name of tabel to create."

            ' 4730 "unlimited consecutive number" is followed by the empty 4731, as in the other
            ' two tables.
            Case 4730
                Return "unlimited consecutive number"
            Case 4731
                Return ""
            Case 4732
                Return "annually consecutive number"
            Case 4733
                Return "restart at 01.01 of the year"
            Case 4734
                Return "monthly consecutive number"
            Case 4735
                Return "restart at 01.01 of month"
            Case 4736
                Return "weekly consecutive number"
            Case 4737
                Return "restart at monday"
            ' 4738 and 4736 share the title "weekly consecutive number". Only 4737 and 4739 tell
            ' them apart.
            Case 4738
                Return "weekly consecutive number"
            Case 4739
                Return "restart at sunday"
            Case 4740
                Return "daily consecutive number"
            Case 4741
                Return "restart at 0:0 every day"
            Case 4742
                Return "start number is 0"
            Case 4743
                Return "zero based numbering"
            Case 4744
                Return "increment of numbering"
            ' "1" and "0" here match the other tables exactly; integer parsing of them does not
            ' depend on language.
            Case 4745
                Return "1"
            Case 4746
                Return "offset value for numbering"
            Case 4747
                Return "0"
            Case 4748
                Return "unique offset"
            Case 4749
                Return "offset will be added only in the first timespan year/month/week/day"
            Case 4750
                Return ""
            Case 4751
                Return "insert your number format or choose from list"

            ' The first 10 characters are the sample, padded with spaces: "001" plus seven spaces,
            ' "xxxx" plus six. Keep the width when adding or translating entries.
            Case 4760
                Return "001       3 digit Number"
            Case 4761
                Return "0001      4 digit Number"
            Case 4762
                Return "0000001   6 digit Number"
            Case 4763
                Return "000000001 8 digit Number"
            Case 4764
                Return "        1 8 digit Number"
            Case 4765
                Return "--------1 8 digit Number"
            Case 4766
                Return "xxxx      initials"
            Case 4767
                Return "xxxx      name"
            Case 4768
                Return "0...99    the year"
            Case 4769
                Return "00..99    the year"
            Case 4770
                Return "2017      the year"
            Case 4771
                Return "02017     the year"
            Case 4772
                Return "1...12    the month"
            Case 4773
                Return "01..12    the month"
            Case 4774
                Return "Jan.Dez   short name of month"
            Case 4775
                Return "Januar    name of month"
            Case 4776
                Return "1...31    day of month"
            Case 4777
                Return "01..31    day of month"
            Case 4778
                Return "Mo..So    short name of weekday"
            Case 4779
                Return "Montag.So weekday"
            Case 4780
                Return "0...23    the hour"
            Case 4781
                Return "00..23    the hour"
            Case 4782
                Return "0...59    the minute"
            Case 4783
                Return "00..59    the minute"
            Case 4784
                Return "0...59    the second"
            Case 4785
                Return "00..59    the second"

            Case 4800
                Return "couldn't create number group"
            Case 4801
                Return "choose path/name for number group"
            Case 4802
                Return "choose type of number group"
            Case 4803
                Return "choose increment greater than 0"
            ' For example, 4804 & "R1" & 4805 reads "the number group R1 exists always in this
            ' directory".
            Case 4804
                Return "the number group "
            Case 4805
                Return " exists always in this directory"
            Case 4806
                Return "db for number group not created"
            Case 4807
                Return "table for number group not created"
            Case 4808
                Return "couldn't store number group information in the db"
            Case 4809
                Return "couldn't read number group information "
            Case 4810
                Return "number group created"
            ' File dialog filter: the name goes before the pipe and the pattern after it. Keep
            ' "|*.wnd" unchanged; an odd number of pipe-separated parts makes FileDialog.Filter
            ' throw ArgumentException.
            Case 4820
                Return "WPB number group|*.wnd"
            Case 4821
                Return "insert name"
            Case 4822
                Return "SQL Server connection string"
            Case 4823
                Return "name of the table be created"
            Case 4830
                Return "SQLite- number group"
            Case 4831
                Return "MSSql- number group"

            Case 4832
                Return "tabel"

            Case 4835
                Return "new increment"
            Case 4836
                Return "new offset"

            ' Semicolon-led pieces: " ;increment " & "2" & ";offset " & "5" reads " ;increment
            ' 2;offset 5". 4842 and 4844 return the same text.
            Case 4840
                Return " ;increment "
            Case 4841
                Return ";begin with 0"
            Case 4842
                Return ";offset "
            Case 4843
                Return " unique"
            Case 4844
                Return ";offset "

            ' Here 4880 returns the same text as 4809, trailing space included. German words the
            ' two differently.
            Case 4880
                Return "couldn't read number group information "
            Case 4881
                Return "to insert this number, define your name and initials in word options"
            Case 4882
                Return "error while get timespan of number group"
            ' Like German, this ends with "= ": 4883 & "monthly" reads "... type of number group =
            ' monthly".
            Case 4883
                Return "you couldn't get a number of past time period. type of number group = "
            Case 4884
                Return "couldn't reservate the next number in db "
            Case 4885
                Return "couldn't get the next number from db"
            Case 4886
                Return "Error number group:"
            Case 4887
                Return "Error while insert number in document:"

            ' Unknown numbers, including zero and negative ones, return "..". Nothing here falls
            ' back to the German table for a missing number.
            Case Else
                Return ".."
        End Select


    End Function

    Private Function Getlangtext_netherl(ByRef textrefnumber As Int32) As String

        ' The German fallback applies only to unlisted language values, not to missing numbers.
        ' Any number without a case in this table returns "..", even where German has a text for
        ' it; 155 is one such number.
        Select Case textrefnumber
            ' The Dutch table uses the same numbering as the other two. Some entries, such as 472
            ' to 474 and 504 to 507, return English wording in this table.
            Case 101
                Return "De instellingen voor alle buttons laden/opslaan van/naar locatie"
            Case 102
                Return "Instellingen laden"
            Case 103
                Return "Instellingen opslaan as"
            Case 104
                Return "Uw Print-Button-ID"
            Case 105
                Return "Licentiecode"
            Case 106
                Return "Taal"
            Case 107
                Return "Uw Print-Button-ID zal worden vermeld op de tweede pagina van het Shareit orderformulier. Indien u meer dan één licentie wenst, noteert u dan al uw Print-Button-ID's en voer deze handmatig in op de tweede pagina van het orderformulier in het tekstvak. Bij bestelling van meer dan één licentie ontvangt u volumekorting."
            ' The ampersand is not shown; it makes Alt+O the access key in Windows Forms button or
            ' label text.
            Case 108
                Return "&OK"
            ' "&ANNULEREN" gives Alt+A as the access key, the same letter as the German text.
            Case 109
                Return "&ANNULEREN"
            Case 110
                Return "Instellingen"
            Case 111
                Return "Word-Print Button vrijgeven"
            Case 112
                Return "Print Button 1 Instellingen"
            Case 113
                Return "Print Button 2 Instellingen"
            ' 115 returns "split document", the same string as in English.
            Case 115
                Return "split document"
            Case 116
                Return "alleen even pagina's"
            Case 117
                Return "alleen oneven pagina's"
            Case 119
                Return "print pagina's"
            Case 121
                Return "Print enveloppe"
            Case 122
                Return "Print label"
            Case 123
                Return "Serie-afdrukken"
            Case 124
                Return "Stempel invoegen"
            Case 127
                Return "Gebruikersbericht"
            Case 128
                Return "Button Tekst"
            ' Here 12 also matches and returns the same text as 129. German has no case 12 and
            ' returns ".." for it.
            Case 12, 129
                Return "Geavanceerde Instellingen"
            Case 130
                Return "(Optioneel) Button tooltip tekt"
            Case 131
                Return "Button verwijderen"
            Case 132
                Return "Kies printer, lade, kleur, dubbelzijdig ..."
            Case 133
                Return "Print optie"
            ' "Pagina 1" has no leading space, like English and unlike German 134.
            Case 134
                Return "Pagina 1"
            Case 135
                Return "overige pagina's"
            Case 136
                Return "Pagina's"
            Case 137
                Return "Selecteer printer"
            Case 139
                Return "No volgende print-actie"
            Case 140
                Return "Handmatig dubbelzijdig"
            Case 141
                Return "Laat afdrukscherm zien"
            Case 142
                Return "Direct afdrukken"
            Case 143
                Return "Afdrukvoorbeeld"
            Case 144
                Return "Aantal afdrukken"
            Case 145
                Return "Pagina's (1,5 of 1-5)"
            Case 146
                Return "Concept"
            Case 147
                Return "Volgende print-actie"
            Case 148
                Return "Document Stempel"
            Case 149
                Return "Button zichtbaar"
            Case 150
                Return "Error bij openen"
            Case 151
                Return "Printer niet gevonden"
            Case 152
                Return "U hebt een printer zonder printopties geselecteerd. Selecteer nu de printopties."
            Case 153
                Return "U hebt een printer zonder ladevoorkeur geselecteerd. Selecteer nu de lade."
            Case 154
                Return "U hebt een printer zonder instellingen voor dubbelzijdig geselecteerd. Selecteer nu de optie dubbelzijdig."
            ' This table has no case 155, so 155 returns ".." here.
            Case 156
                Return "de instellingen konden niet worden opgeslagen."
            Case 157
                Return "Het bestand kon niet worden geladen. Het bestand bestaat niet, of u hebt geen rechten om dit bestand te openen."
            Case 158
                Return "Gebruikt u een pad waartoe u rechten hebt."
            Case 159
                Return "u hebt gekozen voor split-document of voor meer dan één pagina uit lade 1. Deze functie kan niet worden gebruikt met de huidige pagina-instellingen."
            ' The caller supplies the spaces: "Resterende tijd voor proeflicentie" & " " & 14 & "
            ' " & "dagen" reads "Resterende tijd voor proeflicentie 14 dagen".
            Case 160
                Return "Resterende tijd voor proeflicentie"
            Case 161
                Return "dagen"
            Case 162
                Return "Standaard licentie"
            Case 163
                Return "Geavanceerde licentie"
            Case 164
                Return "saved."
            Case 165
                Return "deze printer ondersteunt geen dubbelzijdige afdrukken. Kies »alleen even/oneven pagina's."
            ' 166 quotes its marker as »--«, where the German and English tables write >--<.
            Case 166
                Return "deze printer ondersteunt geen kleurenafdrukken. Kies »--«."
            Case 170
                Return "Zijde 1"
            Case 171
                Return "restf"
            Case 172
                Return "Laat de standaard afdrukvoorkeuren zien"
            Case 173
                Return "Instellingen"
            ' As in German, 175 has no trailing space and 176 a leading one. 175 & " " & 10 & 176
            ' reads "Uw proeflicentie is 10 dagen verlopen. ...".
            Case 175
                Return "Uw proeflicentie is"
            ' 1 second per expired day, so 10 days late means a 10 second delay. The text only
            ' states it.
            Case 176
                Return " dagen verlopen. Afdrukken wordt met 1 seconde per dag vertraagd. Bestelt u een volledige licentie via het menu Opties."
            Case 177
                Return "Ja, ik heb de stempelfunctie nodig en bestel de geavanceerde versie."
            Case 180
                Return "Algemene instellingen"
            Case 181
                Return "Button"
            Case 190
                Return "Sorteren"
            Case 191
                Return "Omgekeerd afdrukken"
            Case 195
                Return "Toon/verberg alle stempels"
            ' 200 to 205 here give only the count and "pagina", without the per-sheet part that
            ' the other tables include.
            Case 200
                Return "1 pagina"
            Case 201
                Return "2 pagina"
            Case 202
                Return "4 pagina"
            Case 203
                Return "6 pagina"
            Case 204
                Return "8 pagina"
            Case 205
                Return "16 pagina"

            'serienbrief
            Case 250
                ' For example, "Serieafdrukken van " & 12 & " " & "data " reads "Serieafdrukken
                ' van 12 data ".
                Return "Serieafdrukken van "
            Case 251
                Return "data "
            Case 252
                Return "Serieafdrukken"


            'duplex
            Case 300
                Return "Dubbelzijdig uitgeschakeld"
            Case 301
                Return "Dubbelzijdig mode 1"
            Case 302
                Return "Dubbelzijdig mode 2"
            Case 303
                Return "Dubbelzijdig mode 3"
            Case 304
                Return "Dubbelzijdig mode 4"
            Case 305
                Return "Handmatig dubbelzijdig"
            Case 306
                Return "Dubbelzijdig"

            Case 310
                Return "Kleurmode"
            Case 311
                Return "zwart/wit"
            Case 312
                Return "kleur"

            Case 320
                Return "Een moment geduld aub"
            Case 321
                Return "instellingen altijd vanaf deze locatie laden?"
            Case 322
                Return "deze instellingen bij het laden gebruiken?"

            Case 400
                Return "Eerste pagina"
            Case 401
                Return "Laatste pagina"
            Case 402
                Return "Even pagina's"
            Case 403
                Return "Oneven pagina's"
            Case 404
                Return "Afstand vanaf beneden"
            Case 405
                Return "Positie in het document"
            Case 406
                Return "Achter de tekst"
            Case 407
                Return "Grootte"


            Case 420
                Return "Miniatuur"
            Case 421
                Return "Klein"
            Case 422
                Return "Medium"
            Case 423
                Return "Groot"
            Case 424
                Return "Extra-groot"


            Case 430
                Return "Vierkant"
            Case 431
                Return "Rechthoekig"
            Case 432
                Return "Rond"
            Case 433
                Return "Ellipse"

            ' The grid rule holds here too: row 0, column 2 gives 450 + 0 + 2 = 452,
            ' "Rechtsboven".
            Case 450
                Return "Linksboven"
            Case 451
                Return "Midden boven"
            Case 452
                Return "Rechtsboven"
            Case 453
                Return "Link midden"
            Case 454
                Return "Midden midden"
            Case 455
                Return "Rechts midden"
            Case 456
                Return "Linksonder"
            Case 457
                Return "Midden onder"
            Case 458
                Return "Rechtsonder"
            Case 459
                Return "Absolut Linksboven"
            Case 460
                Return "Afdrukbereik negeren"
            Case 461
                Return "Vaste grootte"
            Case 462
                Return "Vast in document"
            Case 463
                Return "Gebruik een afbeelding"
            Case 470
                Return "Stempels"
            Case 471
                Return "Allen instellen"
            ' 472 to 474 return the same strings as the English table.
            Case 472
                Return "All stamps created"
            Case 473
                Return "Stamp name"
            Case 474
                Return "Name of stamps separatet by comma"
            'passwort
            Case 500
                Return "Wachtwoord"
            Case 501
                Return "Voer wachtwoord in."
            ' 502 here is a complete phrase starting with a capital, not a lower-case tail as in
            ' German and English. 504 to 507 return the English wording.
            Case 502
                Return "Wachtwoord voor wijzigen instellingen."
            Case 503
                Return "Fout wachtwoord"
            Case 504
                Return "no password needed."
            Case 505
                Return "Access to this Setting window."
            Case 506
                Return "used password"
            Case 507
                Return "password active"
            'debug
            Case 510
                Return "Debug mode is nu actief. Om uit te schakelen, herstart Word"
            'log
            Case 600
                Return "Problemen? Stuur dit log naar info@vendor.example"
            Case 601
                Return "Log-Entrys"
            'schachtwahl
            Case 700
                Return "Printer en lades"
            Case 701
                Return "Printerdriver instellingen  (Dubbelzijdig, kleur, papier.. alle driver opties)"
            Case 702
                Return "Gebruik speciale instellingen vanuit de printerdriver voor deze opdracht"
            Case 703
                Return "Na printen, zet de instellingen van de printerdriver terug naar standaard"
            Case 704
                Return "printer herladen (alleen selecteren als de instellingen geen effect hebben)"
            Case 705
                Return "activering van deze optie zorgt voor vertraging in de afdruk, omdat Word de printer opnieuw moet laden. Bij sommige systemen is dit vereist om de gewenste afdruk te kunnen krijgen."
            'licence
            Case 800
                ' 800 returns the same string as the English table.
                Return "To use Word-Print-Buttons install the .Net Framework 3.5 from the Microsoft page"
            Case 801
                Return "Standaard versie vrijgeven"
            Case 802
                Return "Geavanceerde versie vrijgeven"
            Case 803
                Return "Ontvang uw aanbieding"
            Case 804
                Return "gebruik de gratis versie"
            Case 810
                Return "Beschrijving van de knop standaard dialoog"
            Case 811
                Return "Beschrijving van de knop toon/verberg stempel"
            Case 812
                Return "Beschrijving van de knop instellingen"
            Case 813
                Return "beperkte driver toegang. (enkel dubbelzijdig en kleur)"
            Case 814
                Return "small toolbar"
            ' 820 is Dutch here, while 814 before it and 830 to 844 after it return the same
            ' strings as the English table.
            Case 820
                Return "Licentie"
            'erste schritte
            Case 830
                Return "First Steps"
            Case 831
                Return "Advanced Settings"
            Case 832
                Return "Use Stamps"
            'geschützte docs
            Case 840
                Return "Protected Documents"
            Case 841
                Return "suspend cover if needed"
            Case 842
                Return "passwords"
            Case 843
                Return "protect again after print/insert stamp"
            Case 844
                Return "do not suspend cover"

            '----------------------------------------------------------------------
            'seitenbereich 1000-1999
            Case 1001
                ' The entries from 1001 to 1097 return the same strings as in the English table,
                ' for example 1050 "Save As".
                Return "Page range"
            Case 1002
                Return "All"
            Case 1003
                Return "Current page"
            Case 1004
                Return "Selection"
            Case 1005
                Return "Page(s)"
            Case 1006
                Return "From"
            Case 1007
                Return "To:"
            Case 1008
                Return "Open file after publishing"

            Case 1010
                Return "Publish what"
            Case 1011
                Return "Document"
            Case 1012
                Return "Document showing markup"
            Case 1013
                Return " (Document prop.  Bitmap text)"
            Case 1014
                Return "restricted permissions"
            Case 1015
                Return "TM"
            Case 1016
                Return "Document structure tags"
            Case 1017
                Return "ISO19005-1"
            Case 1018
                Return "Bitmap text "
            Case 1019
                Return "Encrypt document"
            Case 1020
                Return "Include non-printing information"
            Case 1021
                Return "Create bookmarks using"
            Case 1022
                Return "Headings"
            Case 1023
                Return "Word bookmarks"
            Case 1024
                Return "Document properties"
            Case 1025
                Return "Document structure tags for accessibility"

            Case 1030
                Return "PDF options"
            Case 1031
                Return "compliant (PDF/A)"
            Case 1032
                Return "when fonts may not be embedded"
            Case 1033
                Return "Encrypt the document with a password"
            Case 1035
                Return "XPS-Document options"
            Case 1036
                Return "Preserve restricted permissions in XPS"
            Case 1040
                Return "Optimize Standard"
            Case 1041
                Return "Publishing online and printing"
            Case 1042
                Return "Optimize Minimum size"
            Case 1043
                Return "publishing online"
            Case 1044
                Return "Open file after publishing"
            Case 1045
                Return "Options"
            Case 1046
                Return "read only"
            Case 1047
                Return "form data only"
            Case 1048
                Return "open password"
            Case 1049
                Return "change password"
            Case 1050
                Return "Save As"
            Case 1051
                Return "File Type"
            Case 1052
                Return "Filename:"
            Case 1053
                Return "Filepath"
            Case 1054
                Return "Choose Path"
            Case 1055
                Return "Suggest read only when open"
            Case 1056
                Return "Save form data only"
            Case 1057
                Return "Document open password:"
            Case 1058
                Return "Document change password:"
            Case 1059
                Return "You choose Save form data only. The current dokument contains no form. OK = Save the document without form data. Cancel = do not save."
            Case 1060
                Return "Word-Document"
            Case 1061
                Return "Word Macro-Enabled Document"
            Case 1062
                Return "Word 97-2003 Document"
            Case 1063
                Return "PDF"
            Case 1064
                Return "XPS-Document"
            Case 1065
                Return "Word Xml-Document"
            Case 1066
                Return "PDF and Word-Dokument"
            Case 1067
                Return "XPS and Word-Dokument"
            Case 1068
                Return "Save both, the source document and the export file."
            Case 1069
                Return "Save as"
            Case 1070
                Return "--"
            Case 1071
                Return "User"
            Case 1072
                Return "Document"
            Case 1073
                Return "Dokument"
            Case 1074
                Return "Date"
            Case 1075
                Return "Date"
            Case 1076
                Return "Date"
            Case 1077
                Return "Date"
            ' An empty string is a real entry and differs from the ".." for unknown numbers; 4731
            ' and 4750 also return "".
            Case 1090
                Return ""
            Case 1091
                Return "Type in"
            Case 1092
                Return "name"
            Case 1093
                Return "Author"
            Case 1094
                Return "ddmmyy"
            Case 1095
                Return "day of week"
            Case 1096
                Return "month name"
            Case 1097
                Return "year"


            'toolbar weg
            Case 1080
                Return "Word-Print-Buttons was destroyed from the toolbar. Choose OK to rebuild the toolbar at next start of Word. If you see this Message more times, be sure to have write access to Normal.dot."
            Case 1081
                Return "Word-Print-Buttons reactivate toolbar"

            'einrichtfenster 2000
            Case 2000
                ' As in English, 2000 and 3004 both return "Print Buttons" here.
                Return "Print Buttons"
            'seitenreiter
            Case 3000
                Return "Printing"
            Case 3001
                Return "Settings"
            Case 3002
                Return "Help"
            Case 3003
                Return "Public Settings"
            Case 3004
                Return "Print Buttons"
            Case 3005
                Return "Watermark / Stamps"

            ' In this table the language names are returned as written here, so 3022 reads "Dutch"
            ' when Dutch is set.
            Case 3020
                Return "English"
            Case 3021
                Return "German"
            Case 3022
                Return "Dutch"
            Case 3023
                Return "lg_fr"
            Case 3024
                Return "lg_sp"
            Case 3025
                Return "lg_port"
            Case 3026
                Return "lg_enus"
            Case 3027
                Return "lg_free"
            Case 3028
                Return "lg_free"
            Case 3029
                Return "Choose your language"

            Case 3030
                Return "Normal toolbar"
            Case 3031
                Return "Show buttons side by side"
            Case 3032
                Return "Short toolbar"
            Case 3033
                Return "Space-saving popup-menue"

            Case 3040
                Return "Edit entry"

            Case 3050
                Return "Demo version"
            Case 3051
                Return "Free version"
            Case 3052
                Return "Standard version"
            Case 3053
                Return "Advanced version"

            Case 3060
                Return "Video tutorials"
            Case 3061
                Return "on www.vendor.example"
            Case 3070
                Return "Button action"


            'schachtwahl 
            Case 3100
                Return "Tray for first and other pages"


            'vba-makro seite3
            Case 3200
                Return "Running VBA.Macro"

            'button
            Case 3300
                Return "Button View and Action"
            Case 3301
                Return "Used printer for"
            Case 3302
                Return "Settings for"

            Case 3390
                Return "Options for insert stamp and tray settings"

            'seite4 konfig
            Case 3400
                Return "Settings"
            Case 3401
                Return "Actions"
            Case 3402
                Return "Options"
            Case 3403
                Return "Remove protection"
            Case 3404
                Return "Current settings file "
            Case 3405
                Return "License info:"
            Case 3406
                Return "Online video tutorials:"

            ' The button and stamp blocks keep the +10 offsets here too. For example, 3410
            ' "Current button settings" and 3420 "Current stamp settings".
            Case 3407
                Return "Add a Button"
            Case 3408
                Return "Add a new button to list"
            Case 3409
                Return "Copy"
            Case 3410
                Return "Current button settings"
            Case 3411
                Return "Insert"
            Case 3412
                Return "copied settings."
            Case 3413
                Return "Position"
            Case 3414
                Return "Move button to other position"
            Case 3415
                Return "Delete"
            Case 3416
                Return "Delete current button"

            Case 3417
                Return "Add a Watermark"
            Case 3418
                Return "Add a new Stamp/Watermark to the list"
            Case 3419
                Return "Copy"
            Case 3420
                Return "Current stamp settings"
            Case 3421
                Return "Insert"
            Case 3422
                Return "copied settings."
            Case 3423
                Return "Delete"
            Case 3424
                Return "Delete current Stamp"

            Case 3425
                Return "Tasks"
            Case 3426
                Return "Manual stamps"
            Case 3427
                Return "Comma separated names of manual stamps"
            Case 3428
                Return "All stamps off"
            Case 3429
                Return "All stamps in the document will be made invisible."


            'Button in Toolbar mit Bild
            Case 3500
                Return "Display in the toolbar"
            Case 3501
                Return "The button will be only displayed in the Toolbar, if this option is active"
            Case 3502
                Return "Button in toolbar visible"
            Case 3503
                Return "Button in toolbar invisible"
            Case 3504
                Return "Choose a toolbar icon"
            Case 3505
                Return "Icon nr."
            Case 3506
                Return "Button action"
            Case 3507
                Return "Optional settings"
            Case 3508
                Return "Advanced button settings"
            Case 3509
                Return "Password protection for this button"
            Case 3510
                Return "Password protected"
            Case 3511
                Return "The settings can be changed only in use of the password"
            Case 3512
                Return "Insert password"
            Case 3513
                Return "Click here to insert the password"
            Case 3514
                Return "Option in use as a button from external file"
            Case 3515
                Return "Show button in toolbar"
            Case 3516
                Return "Bind button"
            Case 3517
                Return "Toolbar position"
            Case 3518
                Return "Add button at the end of toolbar"
            Case 3519
                Return "Allow delete"
            Case 3520
                Return "The user can remove the button from his toolbar"
            ' As in English, 3522 and 3529 both return "Macro active".
            Case 3521
                Return "Before print macro"
            Case 3522
                Return "Macro active"
            Case 3523
                Return "Calling VBA-Macro before print"
            Case 3524
                Return "Name of the function"
            Case 3525
                Return "Click here to define the name of the function"
            Case 3526
                Return "Warning message"
            Case 3527
                Return "Shows a warning message if the macro function was not found"

            Case 3528
                Return "After print macro"
            Case 3529
                Return "Macro active"
            Case 3530
                Return "Calling VBA-Macro after print"

            Case 3600
                Return "Printer"
            Case 3601
                Return "Load printerlist"
            Case 3602
                Return "Refresh and list all available printers"
            Case 3603
                Return "Optional basic settings for this printer"
            Case 3604
                Return "Before print settings"
            Case 3605
                Return "Set default settings for this printer for printing"
            Case 3606
                Return "Set special settings like duplex, color, cutter before print the document."
            Case 3607
                Return "Printer settings"
            Case 3608
                Return "Click to define the settings"
            Case 3609
                Return "After print settings"
            Case 3610
                Return "Set special settings after the document is printed"
            Case 3611
                Return "Default settings"
            Case 3612
                Return "Set default settings for this printer after the document is printed"
            Case 3613
                Return "Defined settings"
            Case 3614
                Return "The printer settings will be restored to this settings"

            Case 3615
                Return "Page orientation: "
            Case 3616
                Return "do not set, use actual printer settings"
            Case 3617
                Return "Landscape"
            Case 3618
                Return "90 degree contraclockwise"
            Case 3619
                Return "Portrait"
            Case 3620
                Return "Standard orientation"
            Case 3621
                Return "Reverse Landscape"
            Case 3622
                Return "90 degree clockwise"
            Case 3623
                Return "Reverse Portrait"
            Case 3624
                Return "180 degree rotated"

            Case 3625
                Return "One / Both -sided print: "
            Case 3626
                Return "One-Sided print"
            Case 3627
                Return "Print only on one side of the paper"
            Case 3628
                Return "Both-Sided print"
            Case 3629
                Return "flips along the edge parallel to papers long side"
            Case 3630
                Return "flips along the edge parallel to papers short side"
            Case 3631
                Return "Both-Sided manually print"
            Case 3632
                Return "Load the paper new"

            Case 3633
                Return "Color / Monochrom: "
            Case 3634
                Return "Monochrom"
            Case 3635
                Return "Coor settings"
            Case 3636
                Return "Gray scale"
            Case 3637
                Return "Color"

            Case 3638
                Return "Stapling: "
            Case 3639
                Return "A single staple"
            Case 3640
                Return "in the lower-left corner"
            Case 3641
                Return "in the lower-right corner"
            Case 3642
                Return "Two staples"
            Case 3643
                Return "along the lower edge"
            Case 3644
                Return "along the left edge"
            Case 3645
                Return "along the right edge"
            Case 3646
                Return "along the upper edge"
            Case 3647
                Return "in the upper-left corner"
            Case 3648
                Return "in the upper-right corner"
            Case 3649
                Return "Not stapled"
            Case 3650
                Return "Multiple staples"
            Case 3651
                Return "along the fold line (saddle-stitch)"

            'stempel
            Case 3700
                Return "Watermark / Stamp type"
            Case 3701
                Return "Design"
            Case 3702
                Return "Create a stamp"
            Case 3703
                Return "Graphic"
            Case 3704
                Return "Select File"
            Case 3705
                Return "Choose a existing graphic"
            Case 3706
                Return "Insertion position and option"
            Case 3707
                Return "Insertion position in the document"
            Case 3708
                Return "ignore page margins"
            Case 3709
                Return "use original size."
            Case 3710
                Return "Stamp will be included in the document"
            Case 3711
                Return "Insert as Watermark"
            Case 3712
                Return "Use on the following pages"
            Case 3713
                Return "Insert the text here"
            Case 3714
                Return "Figure of the Stamp"

            Case 3800
                Return "Save under the defined path"
            Case 3801
                Return "Open a file dialoge to choose a path"
            Case 3802
                Return "File select"
            Case 3803
                Return "Define a path"
            Case 3804
                Return "Document"
            Case 3805
                Return "The complete document"
            Case 3806
                Return "only the selection"
            Case 3807
                Return "Only the current page"
            Case 3808
                Return "Define the page range "

            Case 3900
                Return "Document"
            Case 3901
                Return "All pages"
            Case 3902
                Return "Print the complete document"
            Case 3903
                Return "Selected text"
            Case 3904
                Return "Print only the selected area"
            Case 3905
                Return "Actual page"
            Case 3906
                Return "Print only the current page"
            Case 3907
                Return "Print user defined area"
            Case 3908
                Return "Define the pages to print "
            Case 3909
                Return "Document settings"
            Case 3910
                Return "Print tabel of settings and values"
            Case 3911
                Return "Markup list"
            Case 3912
                Return "Print markup list only"
            Case 3913
                Return "Format templates"
            Case 3914
                Return "List of used format templates"
            Case 3915
                Return "Print odd pages only"
            Case 3916
                Return "Print even pages only"
            Case 3917
                Return "Sorted"
            Case 3918
                Return "Separate"
            Case 3919
                Return "Sorted reverse order"
            Case 3920
                Return "Separate reverse order"
            Case 3921
                Return "Tray selection is active"
            Case 3922
                Return "Set firstpagetray"
            Case 3923
                Return "Do unprotect documents if needed"
            Case 3924
                Return "If document is protected, unprotect it to set tray / insert stamp"

            Case 4000
                Return "Add Stamp / Watermark"
            Case 4001
                Return "Choose Stamps"
            ' 4010 and 4011 each end with a space, as in the other tables, so the two join into
            ' one phrase.
            Case 4010
                Return "Do unprotect "
            Case 4011
                Return "Do reprotect "
            Case 4012
                Return "Password:"
            Case 4013
                Return "Set always tray/stamp"
            Case 4020
                Return "Insert "
            Case 4021
                Return "Insert settings from Button "
            Case 4022
                Return "Insert Button settings:"
            Case 4023
                Return "External button  "
            Case 4024
                Return " is not removeable from list"
            Case 4025
                Return "Delete button"
            ' The spaces at the end of 4026 and at the start of 4027 separate a name placed
            ' between them; keep both when editing.
            Case 4026
                Return "Remove Button "
            Case 4027
                Return " from list?"
            Case 4028
                Return "Define new position"

            Case 4030
                Return "Settings for "
            Case 4031
                Return " will be set"
            Case 4032
                Return "Now settings for "
            Case 4033
                Return " defined"
            Case 4034
                Return "Settings are not for "

            Case 4040
                Return "Default settings for "
            Case 4041
                Return " will be set"
            Case 4050
                Return "Define name of macro"

            Case 4060
                Return " Not at protected documents"
            Case 4061
                Return " also at protected documents"

            Case 4062
                Return "No tray selection"
            Case 4063
                Return "No tray / stamp "

            ' 4070 & 4072 also gives two spaces at the join here.
            Case 4070
                Return "End of the toolbar "
            Case 4071
                Return "Begin of the toolbar "
            Case 4072
                Return " removable; "
            Case 4073
                Return "MacroBP warning '"
            Case 4074
                Return "MacroBP '"
            Case 4075
                Return "MacroAP warning '"
            Case 4076
                Return "MacroAP '"

            Case 4080
                Return "Insert "
            Case 4081
                Return "Stamp "
            Case 4082
                Return "Apply settings of stamp "
            Case 4083
                Return "Insert stamp settings"
            Case 4084
                Return "Remove Stamp "
            Case 4085
                Return " from list?"
            Case 4086
                Return "Remove Stamp"

            '----------------------------------------------------------------------------------------------
            'options für druck, exportfile 4000
            Case 4100
                Return "Print drawings created in Word"
            Case 4101
                Return "Print background colors and images"
            Case 4102
                Return "Print document properties"
            Case 4103
                Return "Print hidden text"
            Case 4104
                Return "Update fields before printing"
            Case 4105
                Return "Update linked data before printing"
            Case 4106
                Return "Error messages while printing"

            Case 4109
                Return "Can hide error messages like out of margins"
            'ComCommand etc
            Case 4110
                Return "Drawings"
            Case 4111
                Return "Backgrounds"
            Case 4112
                Return "Properties"
            Case 4113
                Return "HiddenText"
            ' As in English, 4124 and 4125 lack the trailing period of 4114 and 4115, so "-" &
            ' 4114 is not the text of 4124.
            Case 4114
                Return "RefrFields."
            Case 4115
                Return "UpdLinkedDatas."
            Case 4116
                Return "ErrorMessage"

            ' Each of 4120 to 4126 is the text of the number 10 lower with a leading hyphen, in
            ' this table as in the others.
            Case 4120
                Return "-Drawings"
            Case 4121
                Return "-Backgrounds"
            Case 4122
                Return "-Properties"
            Case 4123
                Return "-HiddenText"
            Case 4124
                Return "-RefrFields"
            Case 4125
                Return "-UpdLinkedDatas"
            Case 4126
                Return "-ErrorMessage"

            'Word Datei
            Case 4130
                ' The +10/+20 pattern of the Word options holds here. For example, 4138 "Scale
                ' content ...", 4148 "Scale", 4158 "-Scale".
                Return "Use draft quality"
            Case 4131
                Return "Print in background"
            Case 4132
                Return "Print pages in reverse order"
            Case 4133
                Return "Print XML tags"
            Case 4134
                Return "Print field code instead of their values"
            Case 4135
                Return "Allow fields containing tracked changes to update before printing"
            Case 4136
                Return "Print on front of the sheet for duplex printing"
            Case 4137
                Return "Print on back of the sheet for duplex printing"
            Case 4138
                Return "Scale content for A4 or 8,5x11'' paper sizes"
            Case 4139
                Return "Print comments at the end of the document"
            Case 4140
                Return "Draft"
            Case 4141
                Return "BackgrPrinting"
            Case 4142
                Return "Reverse"
            Case 4143
                Return "XML"
            Case 4144
                Return "FieldFunc"
            Case 4145
                Return "TrChanges"
            Case 4146
                Return "FrontSide"
            Case 4147
                Return "BackSide"
            Case 4148
                Return "Scale"
            Case 4149
                Return "Comment"

            ' 4150 to 4159 repeat 4140 to 4149 with a leading hyphen; the same holds for 4180 and
            ' 4181 against 4170 and 4171.
            Case 4150
                Return "-Draft"
            Case 4151
                Return "-BackgrPrinting"
            Case 4152
                Return "-Reverse"
            Case 4153
                Return "-XML"
            Case 4154
                Return "-FieldFunc"
            Case 4155
                Return "-TrChanges"
            Case 4156
                Return "-FrontSide"
            Case 4157
                Return "-BackSide"
            Case 4158
                Return "-Scale"
            Case 4159
                Return "-Comment"
            Case 4160
                Return "Print PostScript over text"
            Case 4161
                Return "Print only the data from a form"
            Case 4170
                Return "PsOverText"
            Case 4171
                Return "FormData"
            Case 4180
                Return "-PsOverText"
            Case 4181
                Return "-FormData"
            'allg objekte
            Case 4190
                Return "Print options"
            Case 4191
                Return "Advanced Print options"

            Case 4192
                Return "Document"

            'objekte verkleinern
            Case 4200
                Return "No zoom"
            Case 4201
                Return "do not zoom page"
            Case 4202
                Return "zoom page to the selected papersize "

            Case 4500
                Return "folding mark"
            Case 4501
                Return "27mm letterhead"
            Case 4502
                Return "insert folding mark type A before printing"
            Case 4503
                Return "45mm letterhead"
            Case 4504
                Return "insert folding mark type B before printing"
            Case 4505
                Return "xx mm letterhead"
            Case 4506
                Return "define own position of folding mark"
            Case 4507
                Return "user def folding mark"
            Case 4508
                Return "click here to define position of folding mark"
            Case 4509
                Return "remove folding mark"
            Case 4510
                Return "remove folding mark after printing"

            Case 4530
                Return "paper punch mark"
            Case 4531
                Return "centered paper punch mark"
            Case 4532
                Return "insert paper punch mark bevore printing"
            Case 4533
                Return "remove paper punch mark"
            Case 4534
                Return "remove paper punch mark after printing"

            Case 4550
                Return "Header/Footer"
            Case 4551
                Return "hide header"
            Case 4552
                Return "hide header before print (preprinted paper)"
            Case 4553
                Return "unhide header"
            Case 4554
                Return "unhide header after printing"
            Case 4555
                Return "hide footer"
            Case 4556
                Return "hide footer before print (preprinted paper)"
            Case 4557
                Return "unhide footer"
            Case 4558
                Return "unhide footer after printing"


            Case 4600
                Return " position top / bottom folding mark in mm"
            Case 4601
                Return "mm"

            Case 4620
                Return "27mm head"
            Case 4621
                Return "45mm head"
            Case 4622
                Return "mm"
            ' The leading " / " lets these texts follow 4625 or 4630, for example "on / off".
            Case 4623
                Return " / off"
            ' For example, 4624 & 4630 & 4631 reads "folding mark off / on".
            Case 4624
                Return "folding mark "
            Case 4625
                Return "on"
            Case 4626
                Return "paper punch mark "
            Case 4630
                Return "off"
            Case 4631
                Return " / on"
            Case 4632
                Return "header "
            Case 4633
                Return "footer "

            'numbers Fortlaufende nummer
            Case 4700
                Return "Consecutive number"
            ' 4701 to 4703 start in lower case here, while English capitalises them. The other
            ' number-range texts shown match the English table.
            Case 4701
                Return "number group"
            Case 4702
                Return "type / options of number group"
            Case 4703
                Return "format number"
            Case 4704
                Return "number group"
            Case 4705
                Return "Add number group"
            Case 4706
                Return "Create number group"
            Case 4707
                Return "Add a new consecutive number to the list"
            Case 4710
                Return "use SQLite DB for handle number group"
            Case 4711
                Return "4711 ..."
            Case 4712
                Return "SQL Lite activ"
            Case 4713
                Return "use multi user filebased database"
            Case 4714
                Return "SQLite file"
            Case 4715
                Return "choose / create number group."

            Case 4720
                Return "use SQL-Server database"
            Case 4721
                Return "4721 ..."
            Case 4722
                Return "MS-SQL activ"
            Case 4723
                Return "use server based multi user database"
            Case 4724
                Return "access settings"
            Case 4725
                Return "configure server access."
            Case 4726
                Return "tabel"
            Case 4727
                Return "name of tabel to create."

            ' 4730 is followed by the empty 4731 here too, so the unlimited type has no
            ' description in any table.
            Case 4730
                Return "unlimited consecutive number"
            Case 4731
                Return ""
            Case 4732
                Return "annually consecutive number"
            Case 4733
                Return "restart at 01.01 of the year"
            Case 4734
                Return "monthly consecutive number"
            Case 4735
                Return "restart at 01.01 of month"
            Case 4736
                Return "weekly consecutive number"
            Case 4737
                Return "restart at monday"
            Case 4738
                Return "weekly consecutive number"
            Case 4739
                Return "restart at sunday"
            Case 4740
                Return "daily consecutive number"
            Case 4741
                Return "restart at 0:0 every day"
            Case 4742
                Return "start number is 0"
            Case 4743
                Return "zero based numbering"
            Case 4744
                Return "increment of numbering"
            ' "1" and "0" here match the other tables exactly; integer parsing of them does not
            ' depend on language.
            Case 4745
                Return "1"
            Case 4746
                Return "offset value for numbering"
            Case 4747
                Return "0"
            Case 4748
                Return "unique offset"
            Case 4749
                Return "offset will be added only in the first timespan year/month/week/day"
            Case 4750
                Return ""
            Case 4751
                Return "insert your number format or choose from list"

            ' The first 10 characters are the sample, padded with spaces: "0001" plus six spaces,
            ' "Jan.Dez" plus three. Keep the width when adding or translating entries.
            Case 4760
                Return "001       3 digit Number"
            Case 4761
                Return "0001      4 digit Number"
            Case 4762
                Return "0000001   6 digit Number"
            Case 4763
                Return "000000001 8 digit Number"
            Case 4764
                Return "        1 8 digit Number"
            Case 4765
                Return "--------1 8 digit Number"
            Case 4766
                Return "xxxx      initials"
            Case 4767
                Return "xxxx      name"
            Case 4768
                Return "0...99    the year"
            Case 4769
                Return "00..99    the year"
            Case 4770
                Return "2017      the year"
            Case 4771
                Return "02017     the year"
            Case 4772
                Return "1...12    the month"
            Case 4773
                Return "01..12    the month"
            Case 4774
                Return "Jan.Dez   short name of month"
            Case 4775
                Return "Januar    name of month"
            Case 4776
                Return "1...31    day of month"
            Case 4777
                Return "01..31    day of month"
            Case 4778
                Return "Mo..So    short name of weekday"
            Case 4779
                Return "Montag.So weekday"
            Case 4780
                Return "0...23    the hour"
            Case 4781
                Return "00..23    the hour"
            Case 4782
                Return "0...59    the minute"
            Case 4783
                Return "00..59    the minute"
            Case 4784
                Return "0...59    the second"
            Case 4785
                Return "00..59    the second"

            Case 4800
                Return "couldn't create number group"
            Case 4801
                Return "choose path/name for number group"
            Case 4802
                Return "choose type of number group"
            Case 4803
                Return "choose increment greater than 0"
            ' For example, 4804 & "R1" & 4805 reads "the number group R1 exists always in this
            ' directory".
            Case 4804
                Return "the number group "
            Case 4805
                Return " exists always in this directory"
            Case 4806
                Return "db for number group not created"
            Case 4807
                Return "table for number group not created"
            Case 4808
                Return "couldn't store number group information in the db"
            Case 4809
                Return "couldn't read number group information "
            Case 4810
                Return "number group created"
            ' File dialog filter. Only the name before the pipe may change. An odd number of
            ' pipe-separated parts makes FileDialog.Filter throw ArgumentException.
            Case 4820
                Return "WPB number group|*.wnd"
            Case 4821
                Return "insert name"
            Case 4822
                Return "SQL Server connection string"
            Case 4823
                Return "name of the table be created"
            Case 4830
                Return "SQLite- number group"
            Case 4831
                Return "MSSql- number group"

            Case 4832
                Return "tabel"

            Case 4835
                Return "new increment"
            Case 4836
                Return "new offset"

            ' These pieces start with a semicolon or space and are returned as written, so keep
            ' those characters when editing.
            Case 4840
                Return " ;increment "
            Case 4841
                Return ";begin with 0"
            Case 4842
                Return ";offset "
            Case 4843
                Return " unique"
            Case 4844
                Return ";offset "

            ' 4880 returns the same text as 4809 here, as in English.
            Case 4880
                Return "couldn't read number group information "
            Case 4881
                Return "to insert this number, define your name and initials in word options"
            Case 4882
                Return "error while get timespan of number group"
            ' The trailing "= " separates an appended type name: 4883 & "weekly" reads "... type
            ' of number group = weekly".
            Case 4883
                Return "you couldn't get a number of past time period. type of number group = "
            Case 4884
                Return "couldn't reservate the next number in db "
            Case 4885
                Return "couldn't get the next number from db"
            Case 4886
                Return "Error number group:"
            Case 4887
                Return "Error while insert number in document:"

            ' Unknown numbers return "..", exactly as in the other two tables; nothing here falls
            ' back to English or German for a missing number.
            Case Else
                Return ".."
        End Select


    End Function


End Module
