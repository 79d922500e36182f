' Handles the number-register part of the options form: the viewed stamp's register options, its
' storage (a SQLite file or a SQL Server table), its number format and the button that creates it.
' Each handler writes into mysettings.TempStamps(viewedstamp).Numernkreis and then refreshes the
' list title or the "view" entry. Each refresh ends in Nummernkreis_Dopreview, which builds a
' regndb from those settings and shows the next number. Storage changes also call
' NrSetViewStateEditor. Every event handler and refresh catches its exceptions and logs them with
' mylog instead of raising them.
Imports System.ComponentModel
Imports DalleRa
Imports DalleRa.QualaRio.Pigments

Partial Friend Class fOptionb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Two groups of view states: the ob1_ entries are numbered from 0 and the ob2_ entries from
    ''' 11.
    ''' </summary>
    Enum viewstates
        ob1_einstellungen = 0
        ob1_stamps = 1
        ob1_aufzeichnungen = 2
        ob1_frei1 = 3
        ob1_frei2 = 4
        ob2_Anzeige = 11
        ob2_printer = 12
        ob2_dokument = 13
    End Enum

    Enum pdfviewstate
        none = 0
        pdfview = 1
        pdfisoview = 2
        xpsview = 3
    End Enum

    ''' <summary>
    ''' The step and offset entries ask for a number. A canceled box leaves the setting unchanged.
    ''' Val takes only the leading numeric part of the text, so "5x" stores 5 and text with no
    ''' leading digits stores 0. Any other item is a checkbox option that refresh_cbo_Nroptions
    ''' reads back.
    ''' </summary>
    Private Sub cbo_Nroptions_CheckboxItemStateChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_Nroptions.CheckboxItemStateChanged
        Try
            Select Case current.Key
                Case "nrschrittweite"
                    Dim myinput As New MyInputBox(getlangtext(4835), mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Schrittweite, "", False, True, True, 1, 32767, "") ' Wie viel soll hochgezählt werden?
                    myinput.ShowDialog(Me)
                    If myinput.Canceled = False Then
                        mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Schrittweite = Val(myinput.TextInput)
                        ' The entry's description shows the stored value, which is what Val made
                        ' of the input.
                        current.Description = mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Schrittweite
                        Call refresh_cbo_Nroptions()
                    End If
                Case "nroffset"
                    Dim myinput As New MyInputBox(getlangtext(4836), mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Offsetwert, "", False, True, True, 1, 32767, "")
                    myinput.ShowDialog(Me)
                    If myinput.Canceled = False Then
                        mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Offsetwert = Val(myinput.TextInput)
                        current.Description = mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Offsetwert
                        Call refresh_cbo_Nroptions()
                    End If
                Case Else
                    'check for the sub entries
                    refresh_cbo_Nroptions()
            End Select

        Catch ex As Exception
            mylog.AddLogData("cbo_Nroptions_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the list's title suffix from the step, the zero-start flag and the offset, takes the
    ''' two checkbox flags into the settings, then redraws the preview. Example: step 2, start at
    ''' zero checked and offset 5 give text 4840 + "2", then text 4841, then text 4842 + "5". A step
    ''' of 1 and an offset of 0 add nothing.
    ''' </summary>
    Private Sub refresh_cbo_Nroptions()
        Try
            Dim str As String = ""
            If mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Schrittweite <> 1 Then
                str = getlangtext(4840) & mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Schrittweite.ToString
            End If
            If cbo_Nroptions.IsChecked("startnumzero") Then
                mysettings.TempStamps(viewedstamp).Numernkreis.Opt_StartnummerO = True
                str = str & getlangtext(4841)
            Else
                mysettings.TempStamps(viewedstamp).Numernkreis.Opt_StartnummerO = False
            End If
            ' The offsetsingle checkbox is read only when there is an offset; with offset 0,
            ' Opt_OffsetOneTime keeps whatever value it had before.
            If mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Offsetwert > 0 Then
                str = str & getlangtext(4842) & mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Offsetwert.ToString
                If cbo_Nroptions.IsChecked("offsetsingle") Then
                    str = str & getlangtext(4843)
                    mysettings.TempStamps(viewedstamp).Numernkreis.Opt_OffsetOneTime = True
                Else
                    mysettings.TempStamps(viewedstamp).Numernkreis.Opt_OffsetOneTime = False
                End If
            End If
            cbo_Nroptions.AdditionalTitelInfo = str
            Call Nummernkreis_Dopreview()
        Catch ex As Exception
            mylog.AddLogData("refresh_cbo_Nroptions:", "Error " & ex.Message, True)
        End Try
    End Sub


    ''' <summary>
    ''' Takes the register's storage from the option items of cbo_Nrconnection (keys "10" SQLite,
    ''' "20" SQL Server, none checked gives 0) and shows it in the "view" entry, then refreshes the
    ''' preview, which reads the register in that storage.
    ''' </summary>
    Private Sub refresh_cbo_Nrconnection()
        Try
            Dim str As String = ""
            With mysettings.TempStamps(viewedstamp).Numernkreis
                ' SQLite is tested first, so it wins if both options are checked. With neither
                ' checked, str stays empty and the view entry's description is cleared.
                If cbo_Nrconnection.IsChecked(CStr(Settingsm.NRConnextiontypes.sqllite)) Then
                    .Con_Type = Settingsm.NRConnextiontypes.sqllite
                    str = getlangtext(4830) & ": " & .Con_File_Path
                ElseIf cbo_Nrconnection.IsChecked(CStr(Settingsm.NRConnextiontypes.mssql)) Then
                    .Con_Type = Settingsm.NRConnextiontypes.mssql
                    str = getlangtext(4831) & ": " & getlangtext(4832) & " " & .Con_Server_Tabelname
                Else
                    .Con_Type = 0
                End If
            End With
            ' The view entry is rebuilt from the current item, given the new description and
            ' stored back under the same key.
            Dim existingListItems As New DalleRa.QualaRio.FluentModule.MyListItems(cbo_Nrconnection.GetItemByKey("view"))
            existingListItems.Description = str
            cbo_Nrconnection.SetItemByKey("view", existingListItems)
            Call Nummernkreis_Dopreview()
        Catch ex As Exception
            mylog.AddLogData("refresh_cbo_Nrconnection:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows in lbl_previewnummernkreis the number that the stamp's register gives next, in its
    ''' format. A register not created yet takes the stamp's settings, as btn_creatnummernkreis
    ''' stores them, and gives its first number. An existing register has its own settings, and
    ''' every number drawn in the current time span adds one step (regndb.GetNumberAfterSteps).
    ''' </summary>
    Private Sub Nummernkreis_Dopreview()
        Try
            With mysettings.TempStamps(viewedstamp).Numernkreis
                Dim nrdb As regndb
                ' Any type other than SQL Server, including 0, builds a SQLite regndb from the
                ' file path. With Con_Type 0 the exists test below fails at once, so no register
                ' is read.
                If .Con_Type = Settingsm.NRConnextiontypes.mssql Then
                    nrdb = New regndb(.Con_Server_Tabelname, .Con_Server_String, regndb.dbtype.MSSQL)
                Else
                    nrdb = New regndb(System.IO.Path.GetFileNameWithoutExtension(.Con_File_Path), System.IO.Path.GetDirectoryName(.Con_File_Path), regndb.dbtype.filebasedSqlLite)
                End If
                ' The editor's settings are applied first, so a register not created yet is
                ' previewed with them.
                SetRegisterSettings(nrdb)
                nrdb.DBInfos.dbcreateddate = Now

                ' AndAlso stops at the first false value. No storage chosen, a missing register, a
                ' failed info read or a failed data read all give exists False and a count of 0,
                ' so the preview shows the first number.
                Dim exists As Boolean = .Con_Type <> 0 AndAlso nrdb.DB_Exists AndAlso nrdb.OpenDBInfo AndAlso nrdb.GetDatas("")
                ' A continuous register has one span, the whole register; SetTimespanfromDate
                ' leaves it.
                nrdb.DBInfos.TimespanFrom = DateTime.MinValue
                nrdb.DBInfos.Timespanto = DateTime.MaxValue
                nrdb.SetTimespanfromDate(Now)
                ' Counts drawn rows whose dbdate lies in the current span, both ends included.
                ' Example: three rows dated in the span and one earlier give drawn 3, and the
                ' preview asks for GetNumberAfterSteps(3).
                Dim drawn As Long = 0
                If exists Then
                    For Each row As System.Data.DataRow In nrdb.mydatatable.Rows
                        If CDate(row("dbdate")) >= nrdb.DBInfos.TimespanFrom And CDate(row("dbdate")) <= nrdb.DBInfos.Timespanto Then drawn += 1
                    Next
                End If

                lbl_previewnummernkreis.Text = nrdb.GetRgInFormatPreview(nrdb.GetNumberAfterSteps(drawn), Now)
            End With
        Catch ex As Exception
            mylog.AddLogData("Nummernkreis_Dopreview:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' The register's storage: a SQLite file (chosen or named here) or a SQL Server connection and
    ''' table. refresh_cbo_Nrconnection takes the checked storage into Con_Type; an existing register
    ''' then locks the editor.
    ''' </summary>
    Private Sub cbo_Nrconnection_CheckboxItemStateChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_Nrconnection.CheckboxItemStateChanged
        Try
            With mysettings.TempStamps(viewedstamp).Numernkreis
                Select Case current.Key
                    Case "sqllitefile"
                        SaveFileDialog1.Title = getlangtext(4801)
                        SaveFileDialog1.Filter = getlangtext(4820)
                        ' With no overwrite prompt, an existing register file can be picked
                        ' without a replace warning.
                        SaveFileDialog1.OverwritePrompt = False
                        If .Con_File_Path <> "" Then SaveFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(.Con_File_Path)
                        SaveFileDialog1.FileName = System.IO.Path.GetFileName(.Con_File_Path)
                        ' Canceling leaves before the refresh, so neither the storage nor the
                        ' editor lock changes.
                        If SaveFileDialog1.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
                        .Con_File_Path = SaveFileDialog1.FileName
                        ' Picking a file also switches the storage option to SQLite.
                        cbo_Nrconnection.IsChecked(CStr(Settingsm.NRConnextiontypes.sqllite)) = True
                        cbo_Nrconnection.IsChecked(CStr(Settingsm.NRConnextiontypes.mssql)) = False
                    Case "mssqledit"
                        Dim myinput As New MyInputBox(getlangtext(4822), .Con_Server_String, "", False, True, True, 1, 32767, "")
                        myinput.ShowDialog(Me)
                        If myinput.Canceled Then Exit Sub
                        ' The connection string and the table name are stored trimmed; a canceled
                        ' box keeps the old value and skips the refresh.
                        .Con_Server_String = myinput.TextInput.Trim
                    Case "mssqltabel"
                        Dim myinput As New MyInputBox(getlangtext(4823), .Con_Server_Tabelname, "", False, True, True, 1, 128, "")
                        myinput.ShowDialog(Me)
                        If myinput.Canceled Then Exit Sub
                        .Con_Server_Tabelname = myinput.TextInput.Trim
                End Select
            End With
            ' Keys not matched above, such as plain checkbox toggles, go straight to the refresh
            ' and the lock check.
            refresh_cbo_Nrconnection()
            NrSetViewStateEditor()
        Catch ex As Exception
            mylog.AddLogData("cbo_Nrconnection_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    Private Sub cbo_Nrconnection_OptionItemStateChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_Nrconnection.OptionItemStateChanged
        Try
            refresh_cbo_Nrconnection()
            NrSetViewStateEditor()
        Catch ex As Exception
            mylog.AddLogData("cbo_Nrconnection_OptionItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>The register type; the keys are regndb.globadbtype values.</summary>
    Private Sub cbo_Nroptions_ListboxItemSelectedChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_Nroptions.ListboxItemSelectedChanged
        Try
            ' CInt throws on a non-numeric key; the error is logged and NK_Typ stays unchanged.
            mysettings.TempStamps(viewedstamp).Numernkreis.NK_Typ = CInt(current.Key)
            refresh_cbo_Nroptions()
        Catch ex As Exception
            mylog.AddLogData("cbo_Nroptions_ListboxItemSelectedChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>Appends the picked token, the entry's description such as "&lt;N_03_0&gt;", to the format.</summary>
    Private Sub cbo_NrFormate_ListboxItemSelectedChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_NrFormate.ListboxItemSelectedChanged
        Try
            ' The token is appended rather than replacing the text, so tokens pile up. Whatever is
            ' in the text box, typed text included, becomes NK_Format.
            Txt_NrFormat.Text = Txt_NrFormat.Text & current.Description
            mysettings.TempStamps(viewedstamp).Numernkreis.NK_Format = Txt_NrFormat.Text
            Nummernkreis_Dopreview()
        Catch ex As Exception
            mylog.AddLogData("cbo_NrFormate_ListboxItemSelectedChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>The viewed stamp's register settings from the editor: type, format, step, offset and options.</summary>
    Private Sub SetRegisterSettings(ByVal nrdb As regndb)
        With mysettings.TempStamps(viewedstamp).Numernkreis
            nrdb.DBInfos.dbtype = .NK_Typ
            nrdb.DBInfos.RGnFormat = .NK_Format
            nrdb.DBInfos.dbOffsetnr = .Opt_Offsetwert
            nrdb.DBInfos.dbIncrementStep = .Opt_Schrittweite
            ' The options are reset to nodefs before the flags are ORed in, so a cleared option
            ' never carries over. Example: both flags set give ZeroBasedNumbers Or
            ' OffsetOnlyFirstTimerange.
            nrdb.DBInfos.dboptions = regndb.globadboptions.nodefs
            If .Opt_StartnummerO Then nrdb.DBInfos.dboptions = nrdb.DBInfos.dboptions Or regndb.globadboptions.ZeroBasedNumbers
            If .Opt_OffsetOneTime Then nrdb.DBInfos.dboptions = nrdb.DBInfos.dboptions Or regndb.globadboptions.OffsetOnlyFirstTimerange
        End With
    End Sub

    ''' <summary>
    ''' Creates the viewed stamp's number register, a SQLite file or a SQL Server table, with the
    ''' type, format, step, offset and options of the editor. Its first OpenDBInfo stores them in the
    ''' register; from then on NrSetViewStateEditor locks them and hides this button.
    ''' </summary>
    Private Sub btn_creatnummernkreis_Click(sender As Object, e As EventArgs) Handles btn_creatnummernkreis.Click
        Try
            ' A negative index means no stamp is being viewed.
            If viewedstamp < 0 Then Exit Sub
            TempStampToFromViewer(False)
            Dim fehler As String = ""
            Dim nrdb As regndb = Nothing
            With mysettings.TempStamps(viewedstamp).Numernkreis
                .NK_Format = Txt_NrFormat.Text
                ' The checks run in order and the first failure sets the message. Every path that
                ' leaves fehler empty has assigned nrdb, so the DB_Exists call below is never
                ' reached with Nothing.
                If .NK_Typ = regndb.globadbtype.unknown Then
                    fehler = getlangtext(4802)
                ElseIf .Opt_Schrittweite < 1 Then
                    fehler = getlangtext(4803)
                ElseIf .Con_Type = Settingsm.NRConnextiontypes.mssql Then
                    nrdb = New regndb(.Con_Server_Tabelname, .Con_Server_String, regndb.dbtype.MSSQL)
                ' SQLite storage with an empty path falls through to message 4801, as does a
                ' storage type that is not set.
                ElseIf .Con_Type = Settingsm.NRConnextiontypes.sqllite And .Con_File_Path <> "" Then
                    nrdb = New regndb(System.IO.Path.GetFileNameWithoutExtension(.Con_File_Path), System.IO.Path.GetDirectoryName(.Con_File_Path), regndb.dbtype.filebasedSqlLite)
                Else
                    fehler = getlangtext(4801)
                End If
                ' An existing register is refused, with its name in the message, so creation never
                ' writes into an existing register.
                If fehler = "" AndAlso nrdb.DB_Exists Then fehler = getlangtext(4804) & nrdb.DBInfos.db_name & getlangtext(4805)
                If fehler = "" AndAlso Not nrdb.DB_CreateIfNotExists Then fehler = getlangtext(4806)
                If fehler = "" AndAlso Not nrdb.DB_CreateTable Then fehler = getlangtext(4807)
                If fehler = "" Then
                    ' The settings are applied only after the database and table exist, just
                    ' before the first OpenDBInfo stores them.
                    SetRegisterSettings(nrdb)
                    If Not nrdb.OpenDBInfo Then fehler = getlangtext(4808)
                End If
            End With
            If fehler <> "" Then
                MsgBox(getlangtext(4800) & vbCrLf & fehler, vbOKOnly, getlangtext(4706))
                Exit Sub
            End If
            ' The editor is locked first; the refresh then redraws the preview, which now reads
            ' the new register.
            NrSetViewStateEditor()
            refresh_cbo_Nrconnection()
            MsgBox(getlangtext(4810), vbOKOnly, getlangtext(4706))
        Catch ex As Exception
            mylog.AddLogData("btn_creatnummernkreis_Click:", "Error " & ex.Message, True)
        End Try
    End Sub

End Class
