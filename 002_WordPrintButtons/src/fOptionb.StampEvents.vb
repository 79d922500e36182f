' Moves the settings of the stamp at index viewedstamp in serialize.mysettings.TempStamps between
' the editor controls and that stamp record: TempStampToFromViewer(False) saves the form into the
' record and TempStampToFromViewer(True) loads the record into the form. Every switch of the
' viewed stamp (list selection, add, delete) saves first and only then changes viewedstamp, so
' edits land on the stamp they were made for. A viewedstamp of -1 means no stamp is viewed, and
' the save then does nothing. Stamps with stampdesign below 100 use the text or picture designer,
' whose preview Timer1_Tick draws from the record; the others use the Nummern panel, whose
' editable state NrSetViewStateEditor sets by whether the stamp's database exists. Edits to text,
' size, style, angle, font and colours are written into the record at once.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports AddinExpress.MSO
Imports System.Management
Imports System.Drawing.Printing
Imports System.Printing
Imports WordPrintButtons.word
Imports WordPrintButtons.Elements
Imports WordPrintButtons.sast

Partial Friend Class fOptionb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The flag sets the direction. False copies the controls into TempStamps(viewedstamp), and
    ''' True copies that record into the controls and sets which panels show and are enabled.
    ''' Callers that change viewedstamp call it with False before the change and with True after it.
    ''' </summary>
    Private Function TempStampToFromViewer(ByVal toviewer As Boolean)

        If Not toviewer Then

            Try

                ' Saving needs a viewed stamp. After a delete or an add, viewedstamp is -1, so the
                ' selection that follows cannot write the old form contents over the new stamp.
                If viewedstamp < 0 Then
                    Exit Function
                End If

                ' Nothing is saved for a stamp that is external or when the user may not edit
                ' watermarks. The load branch disables the same panels in those two cases, so
                ' their controls cannot hold edits here.
                If serialize.mysettings.TempStamps(viewedstamp).IsExternalWP Then Exit Function
                If serialize.UserSettings.Userauth.ALLOW_EDIT_WATERMARK = False Then Exit Function

                If serialize.mysettings.TempStamps(viewedstamp).stampdesign < 100 Then

                    serialize.mysettings.TempStamps(viewedstamp).stampname = txt_stampname.Text
                    ' stampusepicture is True only when the type list's key is exactly "grafik";
                    ' any other key, including "design", makes it False.
                    serialize.mysettings.TempStamps(viewedstamp).stampusepicture = (cbo_stamptype.Selected_Key = "grafik")

                    ' The position list's key is the stamp position as a string. The flags below
                    ' are the check states of named sub-items in the position and page lists.
                    serialize.mysettings.TempStamps(viewedstamp).stamppos = CInt(cbo_stampposition.Selected_Key)
                    serialize.mysettings.TempStamps(viewedstamp).stampignoremargin = cbo_stampposition.IsChecked("chkignoremargin")
                    serialize.mysettings.TempStamps(viewedstamp).stampshowonFirstpage = cbo_stamppage.IsChecked("chkshowfistpage")
                    serialize.mysettings.TempStamps(viewedstamp).stampshowonLastpage = cbo_stamppage.IsChecked("chkshowlastpage")
                    serialize.mysettings.TempStamps(viewedstamp).stampshowonEvenpage = cbo_stamppage.IsChecked("chkshowevenpage")
                    serialize.mysettings.TempStamps(viewedstamp).stampshowonOddpage = cbo_stamppage.IsChecked("chkshowoddpage")
                    serialize.mysettings.TempStamps(viewedstamp).stampsizefix = cbo_stampposition.IsChecked("chkfixedsize")
                    serialize.mysettings.TempStamps(viewedstamp).stampholdindocument = cbo_stampposition.IsChecked("chkholdindokument")
                    serialize.mysettings.TempStamps(viewedstamp).stampshowasWatermark = cbo_stampposition.IsChecked("chkWatermark")


                    ' CInt throws on text that is not a number. For example, "12" gives 12, but
                    ' "abc" ends the save in the Catch. The fields already assigned above keep
                    ' their new values and the ones below keep their old ones.
                    serialize.mysettings.TempStamps(viewedstamp).stampposoffset.X = CInt(txt_stampx.Text)
                    serialize.mysettings.TempStamps(viewedstamp).stampposoffset.Y = CInt(txt_stampy.Text)
                    serialize.mysettings.TempStamps(viewedstamp).stamptext = txt_stamptext.Text

                    serialize.mysettings.TempStamps(viewedstamp).stampsize = CInt(cbo_stampsize.Selected_Key)
                    ' The style list's key becomes stampdesign, which sets whether this branch or
                    ' the Nummern branch runs the next time the record is loaded or saved.
                    serialize.mysettings.TempStamps(viewedstamp).stampdesign = CInt(cbo_stampstyle.Selected_Key)

                    ' Font and colours come from the preview labels, which the font and colour
                    ' buttons below keep in step with the record.
                    serialize.mysettings.TempStamps(viewedstamp).stampfont = lbl_stamppreviewfont.Font
                    serialize.mysettings.TempStamps(viewedstamp).stamptextcolor = lbl_stamppreviewfont.ForeColor
                    serialize.mysettings.TempStamps(viewedstamp).stampcolor = lbl_stamppreviewcolor.BackColor
                    serialize.mysettings.TempStamps(viewedstamp).stampangel = trb_stampangel.Value


                Else

                    ' For numbered stamps, only these two option flags are written back here.
                    ' Connection, type, step and offset are not read from the controls in this
                    ' method.
                    serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Opt_StartnummerO = cbo_Nroptions.IsChecked("startnumzero")
                    serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Opt_OffsetOneTime = cbo_Nroptions.IsChecked("offsetsingle")


                End If
            Catch ex As Exception
                ' The error is shown to the user instead of being logged, and the stamp keeps
                ' whatever fields were written before the failure.
                MsgBox("Error while get stamp settings from viewer. Settings are undefined", MsgBoxStyle.OkOnly, "Error")
            End Try
        Else

            ' There is no viewedstamp check here. If no stamp is viewed, indexing TempStamps
            ' throws and the error box below is shown.
            Try

                ' Pnl_NummernA
                If serialize.mysettings.TempStamps(viewedstamp).IsExternalWP Or serialize.UserSettings.Userauth.ALLOW_EDIT_WATERMARK = False Then
                    ' The designer and numbering panels both follow one rule: they are disabled
                    ' when the stamp is external or the user lacks ALLOW_EDIT_WATERMARK, which
                    ' matches the early exits in the save branch.
                    pnl_stamps.Enabled = False
                    Pnl_NummernA.Enabled = False
                Else
                    pnl_stamps.Enabled = True
                    Pnl_NummernA.Enabled = True
                End If

                If serialize.mysettings.TempStamps(viewedstamp).stampdesign < 100 Then

                    Pnl_NummernA.Visible = False
                    txt_stampname.Text = serialize.mysettings.TempStamps(viewedstamp).stampname
                    ' The type list's title suffix shows the stored picture path even when the
                    ' stamp currently uses the designer.
                    cbo_stamptype.AdditionalTitelInfo = serialize.mysettings.TempStamps(viewedstamp).stampusepicturepath

                    If serialize.mysettings.TempStamps(viewedstamp).stampusepicture Then

                        cbo_stamptype.Selected_Key = "grafik"

                        pnl_stampdesigner.Visible = False
                        pnl_stamp_ownpic.Visible = True

                        ' Timer1 draws the designed preview, so it is stopped while a picture is
                        ' shown and started again for the designer.
                        Timer1.Enabled = False


                        ' If the picture cannot be loaded (missing file or empty path), the error
                        ' is ignored so that the rest of the record still loads into the form.
                        Try
                            PictureBox2.Load(serialize.mysettings.TempStamps(viewedstamp).stampusepicturepath)
                            PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
                        Catch ex As Exception

                        End Try


                    Else

                        pnl_stampdesigner.Visible = True
                        pnl_stamp_ownpic.Visible = False

                        Timer1.Enabled = True
                        cbo_stamptype.Selected_Key = "design"

                    End If

                    ' List keys are strings, so numeric fields pass through CStr. For example,
                    ' stamppos 3 selects the item keyed "3".
                    cbo_stampposition.Selected_Key = CStr(serialize.mysettings.TempStamps(viewedstamp).stamppos)

                    'chkignoremargin
                    cbo_stampposition.IsChecked("chkignoremargin") = serialize.mysettings.TempStamps(viewedstamp).stampignoremargin

                    ' chkshowfistpage / chkshowlastpage
                    cbo_stamppage.IsChecked("chkshowfistpage") = serialize.mysettings.TempStamps(viewedstamp).stampshowonFirstpage
                    cbo_stamppage.IsChecked("chkshowlastpage") = serialize.mysettings.TempStamps(viewedstamp).stampshowonLastpage
                    cbo_stamppage.IsChecked("chkshowevenpage") = serialize.mysettings.TempStamps(viewedstamp).stampshowonEvenpage
                    cbo_stamppage.IsChecked("chkshowoddpage") = serialize.mysettings.TempStamps(viewedstamp).stampshowonOddpage

                    'chkfixedsize
                    cbo_stampposition.IsChecked("chkfixedsize") = serialize.mysettings.TempStamps(viewedstamp).stampsizefix

                    'chkholdindokument
                    cbo_stampposition.IsChecked("chkholdindokument") = serialize.mysettings.TempStamps(viewedstamp).stampholdindocument

                    'chkWatermark
                    cbo_stampposition.IsChecked("chkWatermark") = serialize.mysettings.TempStamps(viewedstamp).stampshowasWatermark

                    ' The Integer offsets are converted to text on assignment. The save branch
                    ' reads them back with CInt.
                    txt_stampx.Text = serialize.mysettings.TempStamps(viewedstamp).stampposoffset.X
                    txt_stampy.Text = serialize.mysettings.TempStamps(viewedstamp).stampposoffset.Y
                    txt_stamptext.Text = serialize.mysettings.TempStamps(viewedstamp).stamptext


                    ' Setting the style key can raise the style list's change handler, which
                    ' writes stampdesign back into the same record and redraws the preview.
                    cbo_stampsize.Selected_Key = CStr(serialize.mysettings.TempStamps(viewedstamp).stampsize)
                    cbo_stampstyle.Selected_Key = CStr(serialize.mysettings.TempStamps(viewedstamp).stampdesign)

                    lbl_stamppreviewfont.Font = serialize.mysettings.TempStamps(viewedstamp).stampfont
                    lbl_stamppreviewfont.ForeColor = serialize.mysettings.TempStamps(viewedstamp).stamptextcolor

                    lbl_stamppreviewcolor.BackColor = serialize.mysettings.TempStamps(viewedstamp).stampcolor
                    trb_stampangel.Value = serialize.mysettings.TempStamps(viewedstamp).stampangel

                Else

                    ' Show Nummern Kreis Editor
                    pnl_stampdesigner.Visible = False
                    ' Both designer panels are hidden so that only the numbering panel is left.
                    ' BringToFront puts it above them in the shared area.
                    pnl_stamp_ownpic.Visible = False


                    Pnl_NummernA.Visible = True
                    Pnl_NummernA.BringToFront()

                    ' The connection list has two checkable items. Key "20" stands for an mssql
                    ' connection and key "10" for a sqllite connection. Any other Con_Type leaves
                    ' both unchecked.
                    If serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Con_Type = Settingsm.NRConnextiontypes.mssql Then
                        cbo_Nrconnection.IsChecked(CStr(20)) = True
                        cbo_Nrconnection.IsChecked(CStr(10)) = False
                    ElseIf serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Con_Type = Settingsm.NRConnextiontypes.sqllite Then
                        cbo_Nrconnection.IsChecked(CStr(20)) = False
                        cbo_Nrconnection.IsChecked(CStr(10)) = True
                    Else
                        cbo_Nrconnection.IsChecked(CStr(20)) = False
                        cbo_Nrconnection.IsChecked(CStr(10)) = False
                    End If

                    ' This is called after the connection checks are set and before the option
                    ' controls are filled. It decides whether format and options can still be
                    ' edited for this stamp.
                    NrSetViewStateEditor()

                    cbo_Nroptions.Selected_Key = CStr(serialize.mysettings.TempStamps(viewedstamp).Numernkreis.NK_Typ)

                    cbo_Nroptions.IsChecked("startnumzero") = serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Opt_StartnummerO
                    cbo_Nroptions.IsChecked("offsetsingle") = serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Opt_OffsetOneTime

                    ' Step and offset are not checkable items, so they are shown as the
                    ' descriptions of the "nrschrittweite" and "nroffset" items.
                    cbo_Nroptions.SetDescriptionByKey("nrschrittweite", CStr(serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Schrittweite))
                    cbo_Nroptions.SetDescriptionByKey("nroffset", CStr(serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Offsetwert))

                    Txt_NrFormat.Text = serialize.mysettings.TempStamps(viewedstamp).Numernkreis.NK_Format

                    ' Both lists are redrawn after all their items have been changed.
                    refresh_cbo_Nrconnection()
                    refresh_cbo_Nroptions()

                End If

                ' The outer bar is redrawn once, after all panels have been shown, hidden or
                ' enabled.
                OutBar2.Refresh()

            Catch ex As Exception
                MsgBox("Error while set stamp settings to viewer. Settings are undefined", MsgBoxStyle.OkOnly, "Error")
            End Try

        End If

    End Function

    ''' <summary>
    ''' Enables the format and option controls and shows the create button only when the viewed
    ''' numbered stamp's database does not exist yet. Once the database exists, its layout is fixed.
    ''' For a Con_Type that is neither mssql nor sqllite, it returns without touching these
    ''' controls, so they keep their previous state.
    ''' </summary>
    Private Sub NrSetViewStateEditor()

        Dim templatedb As regndb
        ' notuse set to True skips the existence check, which leaves dbexits False and keeps the
        ' editor open.
        Dim notuse As Boolean = False

        If serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Con_Type = Settingsm.NRConnextiontypes.mssql Then
            ' For mssql, the table name and connection string come straight from the record, and
            ' notuse stays False.
            templatedb = New regndb(
                    serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Con_Server_Tabelname,
                    serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Con_Server_String,
                    regndb.dbtype.MSSQL)
        ElseIf serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Con_Type = Settingsm.NRConnextiontypes.sqllite Then


            Dim tmppath As String = ""
            Dim Loadeddbtype As regndb.globadbtype
            Dim Loadeddbtablename As String


            Try
                ' The folder and the table name both come from Con_File_Path. For example,
                ' "D:\Data\Counter.wnd" gives the folder "D:\Data" and the table "Counter". A bare
                ' "Counter.wnd", an empty path or Nothing gives no folder, which sets notuse.
                tmppath = Path.GetDirectoryName(serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Con_File_Path)
                If tmppath = "" Then notuse = True
            Catch ex As Exception
                notuse = True
            End Try

            ' NK_Typ is read as the regndb type, and an unknown type also counts as not set up.
            Loadeddbtype = serialize.mysettings.TempStamps(viewedstamp).Numernkreis.NK_Typ


            If Loadeddbtype = regndb.globadbtype.unknown Then
                notuse = True
            End If

            Loadeddbtablename = Path.GetFileNameWithoutExtension(serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Con_File_Path)

            ' The regndb object is still built when notuse is True. It is only never asked whether
            ' its database exists.
            templatedb = New regndb(Loadeddbtablename,
                                        tmppath,
                                        regndb.dbtype.filebasedSqlLite)

        Else

            Exit Sub
        End If


        Dim dbexits As Boolean = False


        ' DB_Exists is queried only when the connection data passed the checks above.
        If notuse = False Then dbexits = templatedb.DB_Exists

        If dbexits = True Then
            ' An existing database locks format, options and format text, and hides the create
            ' button, which would otherwise make the database.
            cbo_NrFormate.Enabled = False
            cbo_Nroptions.Enabled = False
            Txt_NrFormat.Enabled = False
            btn_creatnummernkreis.Visible = False
        Else
            cbo_NrFormate.Enabled = True
            cbo_Nroptions.Enabled = True
            Txt_NrFormat.Enabled = True
            btn_creatnummernkreis.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' The "choosefile" sub-item of the type list opens the picture picker. Other check changes in
    ''' that list are ignored here.
    ''' </summary>
    Private Sub cbo_stamptype_CheckboxItemStateChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_stamptype.CheckboxItemStateChanged

        Try
            If current.Key = "choosefile" Then definestamppicpath()
        Catch ex As Exception
            mylog.AddLogData("cbo_stamptype_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick a stamp picture. Only a file that actually loads into PictureBox2 is
    ''' stored as stampusepicturepath, and only then is the picture view shown. Cancelling changes
    ''' nothing stored.
    ''' </summary>
    Private Sub definestamppicpath()

        Try

            With OpenFileDialog1
                .FileName = ""
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
                ' The filter has six entries, from BMP to All files. The first entry is the
                ' default.
                .Filter = "BMP (*.bmp)|*.bmp|JPG (*.jpg)|*.jpg|PNG (*.png)|*.png|GIF (*.gif)|*.gif|WMF (*.wmf)|*.wmf|All files|*.*"

                If .ShowDialog = Windows.Forms.DialogResult.OK Then

                    ' The title suffix is cleared before the load, so a file that fails to load
                    ' leaves no stale path on display.
                    cbo_stamptype.AdditionalTitelInfo = ""

                    Try

                        ' The path and the pixel size come from the loaded image. For example, an
                        ' 800 by 600 PNG stores stampsizebmp as Point(800, 600).
                        If ShowStampPicturebox(.FileName) = True Then
                            cbo_stamptype.AdditionalTitelInfo = .FileName
                            cbo_stamptype.Selected_Key = "grafik"
                            serialize.mysettings.TempStamps(viewedstamp).stampusepicturepath = .FileName
                            serialize.mysettings.TempStamps(viewedstamp).stampsizebmp = New Point(PictureBox2.Image.Width, PictureBox2.Image.Height)
                            pnl_stampdesigner.Visible = False
                            pnl_stamp_ownpic.Visible = True
                        End If
                    Catch ex As Exception

                    End Try

                End If

            End With
        Catch ex As Exception
            mylog.AddLogData("definestamppicpath:", "Error " & ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Loads a file into the picture preview and returns True on success. Any failure is logged and
    ''' gives False, so callers can branch instead of catching.
    ''' </summary>
    Private Function ShowStampPicturebox(ByVal Loadfilename As String) As Boolean
        Try
            PictureBox2.Load(Loadfilename)
            PictureBox2.SizeMode = PictureBoxSizeMode.Zoom
            Return True
        Catch ex As Exception
            mylog.AddLogData("ShowStampPicturebox:", "Error " & ex.Message, True)
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Switches the editor between picture and designer mode. Choosing "grafik" without a stored
    ''' picture path first opens the picker.
    ''' </summary>
    Private Sub cbo_stamptype_ListboxItemSelectedChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_stamptype.ListboxItemSelectedChanged

        Try
            Select Case current.Key
                Case "grafik"

                    If serialize.mysettings.TempStamps(viewedstamp).stampusepicturepath = "" Then
                        definestamppicpath()
                        ' If the path is still empty after the picker (cancelled or failed to
                        ' load), the list is set back to "design" and control jumps to the
                        ' designer setup, so picture mode is never shown without a picture.
                        If serialize.mysettings.TempStamps(viewedstamp).stampusepicturepath = "" Then
                            cbo_stamptype.Selected_Key = "design"
                            GoTo showdesigner
                        End If
                    Else
                        ' With a path already stored, the title shows it after a leading space.
                        cbo_stamptype.AdditionalTitelInfo = " " & serialize.mysettings.TempStamps(viewedstamp).stampusepicturepath
                    End If

                    pnl_stampdesigner.Visible = False
                    pnl_stamp_ownpic.Visible = True
                    Timer1.Enabled = False

                    ' The result is ignored here; a failed load is already logged by
                    ' ShowStampPicturebox.
                    ShowStampPicturebox(serialize.mysettings.TempStamps(viewedstamp).stampusepicturepath)


                Case "design"
showdesigner:
                    ' This is reached both from the "design" case and by the jump from "grafik".
                    ' It restarts the preview timer and clears the picture path from the title.
                    pnl_stampdesigner.Visible = True
                    pnl_stamp_ownpic.Visible = False

                    cbo_stamptype.AdditionalTitelInfo = ""

                    Timer1.Enabled = True

            End Select
        Catch ex As Exception
            mylog.AddLogData("cbo_stamptype_ListboxItemSelectedChanged:", "Error " & ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Redraws the stamp preview from the viewed record. Timer1 calls it while the designer is
    ''' shown, and the edit handlers below call it directly for an immediate redraw.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Without a viewed stamp, as after one is removed, there is nothing to draw; isintimer is
        ' not set, as the closing form waits for it to be cleared.
        If viewedstamp < 0 Then Exit Sub

        ' isintimer marks that a draw is in progress. It is cleared after the Try, which catches
        ' every error, so it cannot stay set.
        isintimer = True

        Try

            Dim tmpnr As String = ""


            If serialize.mysettings.TempStamps(viewedstamp).IsExternalWP = False Then

                ' The old image is cleared before the new one is assigned.
                pic_stamppreview.Image = Nothing

                ' Non-external stamps are drawn by creatstamp from the record's own settings.
                pic_stamppreview.Image = serialize.mysettings.creatstamp(serialize.mysettings.TempStamps(viewedstamp), False, False)

            Else

                pic_stamppreview.Image = Nothing
                ' External stamps are not drawn; their image is loaded from the path that
                ' getstamppath returns for the record.
                pic_stamppreview.Load(serialize.mysettings.getstamppath(serialize.mysettings.TempStamps(viewedstamp)))

            End If


        Catch ex As Exception

        End Try

        isintimer = False

    End Sub

    ''' <summary>
    ''' Copies the new name into the title of the stamp list entry whose key is the stamp's
    ''' SourceID, and marks the list as changed. With no stamp viewed, the indexing throws and the
    ''' error is logged.
    ''' </summary>
    Private Sub txt_stampname_TextChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles txt_stampname.TextChanged

        Try

            Dim tmpitem As New DalleRa.QualaRio.FluentModule.MyListItems(lb_buttonsst.GetItemByKey(serialize.mysettings.TempStamps(viewedstamp).SourceID.ToString))

            If IsNothing(tmpitem) = False Then

                tmpitem.Titel = current.Titel
                lb_buttonsst.SetItemByKey(serialize.mysettings.TempStamps(viewedstamp).SourceID.ToString, tmpitem)

                stamplistchanged = True

            End If


        Catch ex As Exception
            mylog.AddLogData("txt_stampname_TextChanged:", "Error " & ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Handles the stamp task items: add, add numbered, copy, paste and delete. The add and delete
    ''' paths save the form, change the stamp set, set viewedstamp to -1, rebuild the stamp buttons
    ''' and move the list selection.
    ''' </summary>
    Private Sub cbo_aufgabenst_CheckboxItemStateChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_aufgabenst.CheckboxItemStateChanged
        Try

            Select Case current.Key
                Case "addbutton"
                    ' A negative result means no free stamp slot is left, and nothing is added.
                    Dim tmpid As Integer = serialize.mysettings.GetNextFreeStampID_Ordered


                    If tmpid >= 0 Then

                        'Clear Edit and Save
                        TempStampToFromViewer(False)
                        ' The free slot is made the viewed stamp only long enough to reset it and
                        ' give it an order number.
                        viewedstamp = tmpid

                        ' The SourceID is read before ResetToDefault and is used afterwards as the
                        ' list key of the new stamp.
                        Dim tmpselstring As Integer = serialize.mysettings.TempStamps(viewedstamp).SourceID
                        serialize.mysettings.TempStamps(viewedstamp).ResetToDefault()


                        serialize.mysettings.GetLastOrderIDStamps(viewedstamp, True)
                        ' With viewedstamp at -1, the selection handler's save does nothing, so
                        ' the reset stamp is not overwritten by the old form contents when it is
                        ' selected.
                        viewedstamp = -1

                        outb1_createStamps()
                        stamplistchanged = True

                        ' The list leaves SilentMode only while its selection moves to the new
                        ' stamp's key, and is put back into it afterwards.
                        lb_buttonsst.SilentMode = False
                        lb_buttonsst.Selected_Key = tmpselstring.ToString
                        lb_buttonsst.SilentMode = True

                        ' Neuen Button erzeugen

                    End If

                Case "addbuttonNr"
                    Dim tmpid As Integer = serialize.mysettings.GetNextFreeStampID_Ordered

                    If tmpid >= 0 Then

                        'Clear Edit and Save
                        TempStampToFromViewer(False)

                        viewedstamp = tmpid

                        Dim tmpselstring As Integer = serialize.mysettings.TempStamps(viewedstamp).SourceID
                        serialize.mysettings.TempStamps(viewedstamp).ResetToDefault()
                        ' A numbered stamp is the reset slot given the UniqueNumber design and a
                        ' name made from a language text plus its SourceID.
                        serialize.mysettings.TempStamps(viewedstamp).stampdesign = Settingsm.stampdesigne.UniqueNumber
                        serialize.mysettings.TempStamps(viewedstamp).stampname = language.Getlangtext(4704) & serialize.mysettings.TempStamps(viewedstamp).SourceID.ToString

                        ' The sqllite file goes in a WordPrintButtons folder under My Documents
                        ' and is named after the stamp. For example, SourceID 7 gives a name
                        ' ending in "7", and the file name ends in "7.wnd". The mssql table is
                        ' given the same stamp name.
                        serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Con_File_Path = Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "WordPrintButtons")
                        serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Con_File_Path = Path.Combine(serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Con_File_Path, serialize.mysettings.TempStamps(viewedstamp).stampname & ".wnd")
                        serialize.mysettings.TempStamps(viewedstamp).Numernkreis.Con_Server_Tabelname = serialize.mysettings.TempStamps(viewedstamp).stampname
                        serialize.mysettings.TempStamps(viewedstamp).Numernkreis.NK_Typ = regndb.globadbtype.continuenumber

                        cbo_Nroptions.Selected_Key = CStr(serialize.mysettings.TempStamps(viewedstamp).Numernkreis.NK_Typ)

                        serialize.mysettings.GetLastOrderIDStamps(viewedstamp, True)
                        viewedstamp = -1

                        outb1_createStamps()
                        stamplistchanged = True

                        lb_buttonsst.SilentMode = False
                        lb_buttonsst.Selected_Key = tmpselstring.ToString
                        lb_buttonsst.SilentMode = True

                        ' Neuen Button erzeugen

                    End If

                Case "copbutton"

                    If viewedstamp < 0 Then Exit Sub

                    ' Copy keeps the viewed record as the paste source and puts its SourceID into
                    ' the title of the paste item.
                    serialize.mysettings.CopyedStamp = serialize.mysettings.TempStamps(viewedstamp)
                    Dim tmpitem As New DalleRa.QualaRio.FluentModule.MyListItems(cbo_aufgabenst.GetItemByKey("pastebutton"))
                    tmpitem.Titel = language.Getlangtext(4080) & "( " & language.Getlangtext(4081) & serialize.mysettings.CopyedStamp.SourceID.ToString & ")"
                    cbo_aufgabenst.SetItemByKey("pastebutton", tmpitem)
                Case "pastebutton"

                    If viewedstamp < 0 Then Exit Sub
                    If serialize.mysettings.TempStamps(viewedstamp).IsExternalWP Then Exit Sub

                    ' Paste asks first. It then replaces the viewed record with the copied one,
                    ' but keeps the target's SourceID and OrderNumber and clears IsExternalWP, so
                    ' the slot keeps its identity and place in the list.
                    If (MsgBox(language.Getlangtext(4082) & serialize.mysettings.CopyedStamp.SourceID.ToString & "?", vbYesNo, language.Getlangtext(4083)) = vbYes) Then
                        Dim srcid As Integer = serialize.mysettings.TempStamps(viewedstamp).SourceID
                        Dim tmporder As Integer = serialize.mysettings.TempStamps(viewedstamp).OrderNumber
                        serialize.mysettings.TempStamps(viewedstamp) = serialize.mysettings.CopyedStamp
                        serialize.mysettings.TempStamps(viewedstamp).IsExternalWP = False
                        serialize.mysettings.TempStamps(viewedstamp).SourceID = srcid
                        serialize.mysettings.TempStamps(viewedstamp).OrderNumber = tmporder
                        ' The form is reloaded from the pasted record, so the old form contents
                        ' are not saved over it later.
                        TempStampToFromViewer(True)
                    End If

                Case "delbutton"

                    If viewedstamp < 0 Then Exit Sub

                    If (MsgBox(language.Getlangtext(4084) & "(" & serialize.mysettings.TempStamps(viewedstamp).SourceID.ToString & ") " & serialize.mysettings.TempStamps(viewedstamp).stampname & language.Getlangtext(4085), vbYesNo, language.Getlangtext(4086)) = vbYes) Then

                        ' Pending edits are saved before the removal. viewedstamp is then set to
                        ' -1 so that no later save touches the removed slot.
                        TempStampToFromViewer(False)

                        serialize.mysettings.TempRemoveStamps(viewedstamp)
                        viewedstamp = -1
                        ' The viewed button's stamp list drops the removed stamp as well.
                        RefrListStamp()

                        outb1_createStamps()
                        stamplistchanged = True

                        Try
                            ' Selecting the first entry fails when the list is empty, and that
                            ' failure is ignored.
                            lb_buttonsst.SelectedIndex = 0
                        Catch ex As Exception
                        End Try

                    End If

            End Select

        Catch ex As Exception
            mylog.AddLogData("cbo_aufgabenst_CheckboxItemStateChanged:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' The list key is the stamp's SourceID, which is converted to the TempStamps index. A SourceID
    ''' that is not found (-1) leaves the viewed stamp as it is.
    ''' </summary>
    Private Sub lb_buttonsst_ListboxItemSelectedChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles lb_buttonsst.ListboxItemSelectedChanged

        Try

            Dim seleditem As Integer = Convert.ToInt32(current.Key)


            seleditem = serialize.mysettings.GetTempIndexbySourceIDStamp(seleditem)

            If seleditem <> -1 Then

                ' The order is required: the old stamp is saved while viewedstamp still points at
                ' it, and then the new one is loaded.
                TempStampToFromViewer(False)
                viewedstamp = seleditem
                TempStampToFromViewer(True)

            End If

        Catch ex As Exception
            mylog.AddLogData("lb_buttonsst_ListboxItemSelectedChanged:", "Error " & ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' ShowDialog's result is not checked. The dialog starts with the stamp's font, so Cancel
    ''' writes that same font back.
    ''' </summary>
    Private Sub btn_stampfontchoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_stampfontchoose.Click
        Try
            With FontDialog1
                .Font = serialize.mysettings.TempStamps(viewedstamp).stampfont
                .ShowDialog()

                lbl_stamppreviewfont.Font = .Font
                serialize.mysettings.TempStamps(viewedstamp).stampfont = .Font
            End With
        Catch ex As Exception
            mylog.AddLogData("btn_stampfontchoose_Click:", "Error " & ex.Message, True)
        End Try
    End Sub

    Private Sub btn_stampcolorchoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_stampcolorchoose.Click
        Try
            With ColorDialog1
                ' The dialog starts with the stamp's text colour, so Cancel leaves the colour as
                ' it was.
                .Color = serialize.mysettings.TempStamps(viewedstamp).stamptextcolor

                .ShowDialog()

                serialize.mysettings.TempStamps(viewedstamp).stamptextcolor = .Color
                lbl_stamppreviewfont.ForeColor = .Color

            End With
        Catch ex As Exception
            mylog.AddLogData("btn_stampcolorchoose_Click:", "Error " & ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' The stamp's text, size, figure and angle go into the viewed stamp at once, and the preview is
    ''' drawn anew from it, as Timer1 draws it.
    ''' </summary>
    Private Sub txt_stamptext_TextChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles txt_stamptext.TextChanged
        If viewedstamp < 0 Then Exit Sub
        serialize.mysettings.TempStamps(viewedstamp).stamptext = current.Titel
        Timer1_Tick(Me, EventArgs.Empty)
    End Sub

    Private Sub cbo_stampsize_ListboxItemSelectedChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_stampsize.ListboxItemSelectedChanged
        If viewedstamp < 0 Then Exit Sub
        ' The size list's key string becomes the size. For example, the key "3" stores 3.
        serialize.mysettings.TempStamps(viewedstamp).stampsize = CInt(current.Key)
        Timer1_Tick(Me, EventArgs.Empty)
    End Sub

    Private Sub cbo_stampstyle_ListboxItemSelectedChanged(ByVal current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_stampstyle.ListboxItemSelectedChanged
        If viewedstamp < 0 Then Exit Sub
        ' A style change goes into stampdesign at once. This also decides the branch taken by the
        ' next load or save of the record.
        serialize.mysettings.TempStamps(viewedstamp).stampdesign = CInt(current.Key)
        Timer1_Tick(Me, EventArgs.Empty)
    End Sub

    Private Sub trb_stampangel_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trb_stampangel.Scroll
        If viewedstamp < 0 Then Exit Sub
        ' The trackbar value is the angle that creatstamp receives through the record on the next
        ' redraw.
        serialize.mysettings.TempStamps(viewedstamp).stampangel = trb_stampangel.Value
        Timer1_Tick(Me, EventArgs.Empty)
    End Sub

    Private Sub btn_stampstampcolorchoose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_stampstampcolorchoose.Click
        Try
            With ColorDialog1
                .Color = serialize.mysettings.TempStamps(viewedstamp).stampcolor

                ' As for the text colour: on Cancel, .Color keeps the stamp's colour.
                .ShowDialog()

                serialize.mysettings.TempStamps(viewedstamp).stampcolor = .Color
                lbl_stamppreviewcolor.BackColor = .Color

            End With
        Catch ex As Exception
            mylog.AddLogData("btn_stampstampcolorchoose_Click:", "Error " & ex.Message, True)
        End Try
    End Sub

End Class
