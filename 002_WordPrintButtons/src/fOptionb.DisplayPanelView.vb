Imports System.IO
Imports DalleRa.QualaRio.FluentModule


Partial Friend Class fOptionb
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' outb1_createStamps:
	''' Erstellen bzw aktualisiert der Liste mit Druckbuttons
	''' </summary>
	Private Sub outb1_createStamps()
		Try

			Dim mystyl1 As New Myliststyle(Themes.Blue)
			Dim Listayecount As Integer


			mystyl1.ListItemStyle.ImageAreaWidth = 40
			With lb_buttonsst
				' The list is cleared first, so calling this again rebuilds it instead of
				' appending duplicates.
				.Items.Clear()
				.ImageList = ImageList_jrlists ''new imagelist
				.Style = mystyl1
			End With
			Listayecount = 0
			For tmpint As Long = 0 To mysettings.TempStamps.Length - 1
				' Stamps keep their slots, as the buttons name them by index, so unused slots
				' (OrderNumber 0) may lie between them and are skipped.
				If mysettings.TempStamps(CInt(tmpint)).OrderNumber = 0 Then
					Continue For
				End If
				If mysettings.TempStamps(CInt(tmpint)).IsExternalWP = False Then
					' Buttons with the UniqueNumber design get image 108, all others get image 57.
					' The item value is the SourceID as a string.
					If mysettings.TempStamps(CInt(tmpint)).stampdesign <> Settingsm.stampdesigne.UniqueNumber Then
						lb_buttonsst.AddListboxItem(mysettings.TempStamps(CInt(tmpint)).stampname, Getlangtext(470) & " " & mysettings.TempStamps(CInt(tmpint)).SourceID.ToString, 57, mysettings.TempStamps(CInt(tmpint)).SourceID.ToString, 0.7)
					Else
						lb_buttonsst.AddListboxItem(mysettings.TempStamps(CInt(tmpint)).stampname, Getlangtext(470) & " " & mysettings.TempStamps(CInt(tmpint)).SourceID.ToString, 108, mysettings.TempStamps(CInt(tmpint)).SourceID.ToString, 0.7)
					End If
				Else
					' External buttons are listed only when this setting is on, and their
					' description is wrapped in "(Extern ... )".
					If UserSettings.ExtButt.SHOW_WATERMARKS_IN_SETTING_DIALOG = True Then
						If mysettings.TempStamps(CInt(tmpint)).stampdesign <> Settingsm.stampdesigne.UniqueNumber Then
							lb_buttonsst.AddListboxItem(mysettings.TempStamps(CInt(tmpint)).stampname, "(Extern " & Getlangtext(470) & " " & mysettings.TempStamps(CInt(tmpint)).SourceID.ToString & ")", 57, mysettings.TempStamps(CInt(tmpint)).SourceID.ToString, 0.7)
						Else
							lb_buttonsst.AddListboxItem(mysettings.TempStamps(CInt(tmpint)).stampname, "(Extern " & Getlangtext(470) & " " & mysettings.TempStamps(CInt(tmpint)).SourceID.ToString & ")", 108, mysettings.TempStamps(CInt(tmpint)).SourceID.ToString, 0.7)
						End If

					End If
				End If
			Next
		Catch ex As Exception
			' An exception stops the loop, and the list keeps only the buttons added before it.
			mylog.AddLogData("Set View:", "Error while create stamp list " & ex.Message, True)
		End Try
	End Sub

	''' <summary>
	''' SetView_pnl_Anzeige:
	''' PositionieRT UND Anzeigt die steurelemente im Panel Anzeige.
	''' </summary>
	Private Sub SetView_pnl_Anzeige(ByVal mystyle As Myliststyle)
		Try

			Dim taborder As Integer = 100
			Dim listheight As New Point(680, 495) ''Sagt uns wie groß der Panel pnl_image maximal ist.
			Dim imagelistleft As New Point(210, 10) ''Sagt uns ab wo die imageliste anfängt.
			Dim distance As Integer = 4 ''Abstand zwischen den Labels/controls

			' The same style object is changed here and then given to every control below.
			' ItemHeight 35 also sets every PopupListHeight below, e.g. CInt(35 * 11.1) =
			' CInt(388.5) = 388, and 35 * 2.4 = 84.
			mystyle.ListItemStyle.TextTop = 2
			mystyle.ListItemStyle.DescrStyle.TextTop = 17
			mystyle.ListItemStyle.ItemHeight = 35
			With lbl_anztoolbar
				.Top = distance
				.Text = Getlangtext(3500) ''"Button Typ *"
			End With

			' taborder starts at 100 and is raised before each editable control. This gives 101
			' for cbxImage up to 109 for cb_advopt, so the tab order follows the vertical layout.
			taborder += 1
			With cbxImage
				.Style = mystyle
				' ClearAll runs before any item is added, so repeated calls to this method do not
				' stack items.
				.ClearAll()
				' Each control's Top is the previous control's Top + Height + distance, so the
				' blocks must run in screen order. For example, with the label at Top 4 and Height
				' 20, this gives 4 + 20 + 4 = 28. If a block is moved, the Top references of the
				' blocks after it must change too.
				.Top = lbl_anztoolbar.Top + lbl_anztoolbar.Height + distance
				.TabIndex = taborder
				.PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 11.1)
				.ImageList = Me.ImageList1 ''new imagelist
				.ImageList_NonListboxItems = Me.ImageList_jrlists ''new imagelist

				.AddInfoItem(Getlangtext(3402), "", -1, "", 0.5)

				.AddCheckItem(Getlangtext(149), Getlangtext(3501), 43, "buttvis", 42, False, 0.8, Getlangtext(3502), Getlangtext(3503), False)
				.AddInfoItem(Getlangtext(3504), "", -1, "", 0.5)
				.AdditionalOptionInfo = Getlangtext(3500) '' "Button Typ *"

				Dim tmpint As Integer
				For tmpint = 0 To Me.ImageList1.Images.Count - 1
					' The item value is the image index as a string, and the caption counts from
					' 1. Image 0 shows as number 1.
					.AddListboxItem(Getlangtext(3505) & (tmpint + 1).ToString, "", tmpint, tmpint.ToString, 0.7)
				Next

				.SwapCheckInfosToTitel = True
			End With
			taborder += 1
			With txtCaption
				.Items.Clear()
				.AddTextBoxItem("", Getlangtext(128), 64, "", 0.8) ''"Titel *"
				.Style = mystyle
				.ImageList = ImageList_jrlists ''new imagelist
				.Top = cbxImage.Top + cbxImage.Height + distance
				' This takes the font from lstpages' style, so lstpages.Style must already be set
				' when this method runs. txtTooltip copies this font in turn.
				.Font = lstpages.Style.ListItemStyle.DrawingFont
				.TabIndex = taborder
			End With
			taborder += 1

			With txtTooltip
				.Items.Clear()
				.AddTextBoxItem("", Getlangtext(130), 63, "", 0.6) ' ''ToolTipp
				.Style = mystyle
				.ImageList = ImageList_jrlists ''new imagelist
				.Top = txtCaption.Top + txtCaption.Height + distance
				.Font = txtCaption.Font
				.TabIndex = taborder

			End With


			With lbl_aktion
				.Top = txtTooltip.Top + txtTooltip.Height + distance
				.Text = Getlangtext(3506) '' "Druckaktion *"
			End With


			taborder += 1
			With lstListPrintopt5
				.Style = mystyle
				.ClearAll()
				.Top = lbl_aktion.Top + lbl_aktion.Height + distance
				.PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 7.5)
				.TabIndex = taborder
				.Style = mystyle
				.ImageList = ImageList_jrlists ''new imagelist
				.ImageList_NonListboxItems = ImageList_jrlists ''new imagelist
				' The stored value is the position as a string, "0" to "8". Adding an action
				' anywhere but the end, or reordering, shifts the value that each action is stored
				' under.
				.AddListboxItem(Getlangtext(141), Getlangtext(3070), 51, "0", 0.7) ''save
				.AddListboxItem(Getlangtext(142), Getlangtext(3070), 52, "1", 0.7) ''saveas
				.AddListboxItem(Getlangtext(143), Getlangtext(3070), 53, "2", 0.7) ''saveextern
				.AddListboxItem(Getlangtext(121), Getlangtext(3070), 54, "3", 0.7) ''print
				.AddListboxItem(Getlangtext(122), Getlangtext(3070), 55, "4", 0.7) ''print fensterkuvert b6/c5
				.AddListboxItem(Getlangtext(123), Getlangtext(3070), 56, "5", 0.7) ''print-adobePDF
				.AddListboxItem(Getlangtext(124), Getlangtext(3070), 57, "6", 0.7) ''adds.msg
				.AddListboxItem(Getlangtext(1050), Getlangtext(3070), 58, "7", 0.7) ''send
				.AddListboxItem(Getlangtext(3200), Getlangtext(3070), 41, "8", 0.7) ''fax PDF

			End With
			taborder += 1

			With txtStamp
				.Style = mystyle
				.ImageList = ImageList_jrlists ''new imagelist
				.ImageList_NonListboxItems = ImageList_jrlists ''new imagelist
				.PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 6.4)
				.Top = lstListPrintopt5.Top + lstListPrintopt5.Height + distance
				.TabIndex = taborder
				.SwapTitelDescription = True
			End With


			' txtStamp gets its items here, after its style and image lists are set. txtMessage's
			' Top below is read after this call.
			RefrListStamp()

			taborder += 1

			With txtMessage
				.Items.Clear()
				.AddTextBoxItem("", Getlangtext(127), 65, "", 0.7)
				.Style = mystyle
				.ImageList = ImageList_jrlists ''new imagelist
				.Top = txtStamp.Top + txtStamp.Height + distance
				.TabIndex = taborder
			End With

			taborder += 1
			With lstNaeButton
				.Style = mystyle
				.ImageList = Me.ImageList1 ''new imagelist
				.ImageList_NonListboxItems = ImageList_jrlists ''new imagelist
				.PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 4)
				.Top = txtMessage.Top + txtMessage.Height + distance
				.TabIndex = taborder
			End With
			' lstNaeButton is filled here, after its style and image lists are set.
			RefrListNAeButt()

			taborder += 1
			With cb_falzm
				.Style = mystyle
				.ClearAll()
				.Top = lstNaeButton.Top + lstNaeButton.Height + distance
				.TabIndex = taborder
				.PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 2.4)
				.ImageList = ImageList_jrlists ''new imagelist
				.ImageList_NonListboxItems = ImageList_jrlists ''new imagelist
				.AddListboxItemhiddeen(Getlangtext(3508), "", 37, "view", 0.7) '' "Ausführunngs-Art"
				.AddInfoItem(Getlangtext(4500), "", -1, "", 0.5) ''Anderungen zu Falzmarken ==============
				.AddCheckItem(Getlangtext(4501), Getlangtext(4502), 43, "falt_27mm", 42, False, 0.8, "", "", False)
				.AddCheckItem(Getlangtext(4503), Getlangtext(4504), 43, "falt_45mm", 42, False, 0.8, "", "", False)
				.AddCheckItem(Getlangtext(4505), Getlangtext(4506), 43, "falt_xxmm", 42, False, 0.8, "", "", False)
				.AddCheckItem(Getlangtext(4507), Getlangtext(4508), 38, "falt_eing", 38, False, 0.8, "", "", False)
				.AddCheckItem(Getlangtext(4509), Getlangtext(4510), 43, "falt_entf", 42, False, 0.8, "", "", False)

				.AddInfoItem(Getlangtext(4530), "", -1, "", 0.5) ''Loch =========================================================
				.AddCheckItem(Getlangtext(4531), Getlangtext(4532), 43, "loch_mark", 42, False, 0.8, "", "", False) ''loch_mark
				.AddCheckItem(Getlangtext(4533), Getlangtext(4534), 43, "loch_entf", 42, False, 0.8, "", "", False) ''loch_entf

				.AddInfoItem(Getlangtext(4550), "", -1, "", 0.5) ''Briefkopf =========================================================
				.AddCheckItem(Getlangtext(4551), Getlangtext(4552), 43, "kopf_aus", 42, False, 0.8, "", "", False) ''Kopf_aus "Briefkopf ausschalten", "Briefkopf-&Leisten ausschalten"
				.AddCheckItem(Getlangtext(4553), Getlangtext(4554), 43, "kopf_ein", 42, False, 0.8, "", "", False) ''Kopf_ein   "Briefkopf einschalten", "Briefkopf-&Leisten einschalten"

				.AddCheckItem(Getlangtext(4555), Getlangtext(4556), 43, "Fuss_aus", 42, False, 0.8, "", "", False) ''Fuss_aus  "Fusszeile ausschalten", "Fusszeilen-&Leiste ausschalten"
				.AddCheckItem(Getlangtext(4557), Getlangtext(4558), 43, "Fuss_ein", 42, False, 0.8, "", "", False) ''Fuss_ein  "Fusszeile einschalten", "Fusszeilen-&Leiste einschalten"

				' Index 0 is the hidden "view" item, so the box shows that fixed entry instead of
				' one of the check options.
				.SelectedIndex = 0
				.SwapTitelDescription = True

			End With

			With lbl_adv
				.Top = cb_falzm.Top + cb_falzm.Height + distance
				.Text = Getlangtext(3507) ''"Erweiterte Option"
			End With

			taborder += 1
			With cb_advopt
				.Style = mystyle
				.ClearAll()
				.Top = lbl_adv.Top + lbl_adv.Height + distance
				.TabIndex = taborder
				.PopupListHeight = CInt(mystyle.ListItemStyle.ItemHeight * 2.4)
				.ImageList = ImageList_jrlists ''new imagelist
				.ImageList_NonListboxItems = ImageList_jrlists ''new imagelist
				.AddListboxItemhiddeen(Getlangtext(3508), "", 37, "view", 0.7) '' "Ausführunngs-Art"
				.AddInfoItem(Getlangtext(3390), "", -1, "", 0.5) ''Fenster für Briefkuvert is geschlossen
				.AddCheckItem(Getlangtext(3923), Getlangtext(3924), 43, "setfptgesch", 42, False, 0.8, "", "", False) ''Fenster für Briefkuvert is geschlossen
				' The last argument hides the item when the user lacks the matching permission.
				' Each header is gated with the same flag as its options, so a whole group
				' disappears together.
				.AddInfoItem(Getlangtext(3509), "", -1, "", 0.5, Not UserSettings.Userauth.ALLOW_ADVANCED_BUTTON_PASSWORD_SETTINGS) ''Kennwort Optionen ==============
				.AddCheckItem(Getlangtext(3510), Getlangtext(3511), 47, "passwordon", 48, False, 0.8, "", "", Not UserSettings.Userauth.ALLOW_ADVANCED_BUTTON_PASSWORD_SETTINGS) '' mit kennwort (microsoft word localcomputer:0)
				.AddCheckItem(Getlangtext(3512), Getlangtext(3513), 38, "passwordtext", 38, False, 0.8, "", "", Not UserSettings.Userauth.ALLOW_ADVANCED_BUTTON_PASSWORD_SETTINGS) '' kennwort-textbox


				.AddInfoItem(Getlangtext(3514), "", -1, "", 0.5, Not UserSettings.Userauth.ALLOW_ADVANCED_EXTERNAL_BUTTON_SETTINGS) ''erweiterte-button-einstellungen extern==============
				.AddCheckItem(Getlangtext(3515), Getlangtext(3516), 43, "autoadd", 42, False, 0.8, "", "", Not UserSettings.Userauth.ALLOW_ADVANCED_EXTERNAL_BUTTON_SETTINGS) '' extern hinzufügen füe neue dokumente (microsoft word localcomputer:0)
				.AddCheckItem(Getlangtext(3517), Getlangtext(3518), 43, "autoaddpos", 42, False, 0.8, "", "", Not UserSettings.Userauth.ALLOW_ADVANCED_EXTERNAL_BUTTON_SETTINGS) '' extern hinzufügen in nächste zeile, ansonsten am ende in der gleichen zeile (microsoft word localcomputer:0)
				.AddCheckItem(Getlangtext(3519), Getlangtext(3520), 43, "allowdel", 42, False, 0.8, "", "", Not UserSettings.Userauth.ALLOW_ADVANCED_EXTERNAL_BUTTON_SETTINGS) ''alle button löschen
				.AddInfoItem(Getlangtext(3521), "", -1, "", 0.5, Not UserSettings.Userauth.ALLOW_ADVANCED_BUTTON_MAKRO_SETTINGS) ''Makro Optionen ==============
				.AddCheckItem(Getlangtext(3522), Getlangtext(3523), 43, "runmakroaon", 42, False, 0.8, "", "", Not UserSettings.Userauth.ALLOW_ADVANCED_BUTTON_MAKRO_SETTINGS) '' makro dokument ausführen (microsoft word localcomputer:0)
				.AddCheckItem(Getlangtext(3524), Getlangtext(3525), 38, "runmakroafunname", 38, False, 0.8, "", "", Not UserSettings.Userauth.ALLOW_ADVANCED_BUTTON_MAKRO_SETTINGS) '' funktionsname  SetVars (microsoft word localcomputer:0) - macro - together with the path
				.AddCheckItem(Getlangtext(3526), Getlangtext(3527), 43, "runmakroawarnon", 42, False, 0.8, "", "", Not UserSettings.Userauth.ALLOW_ADVANCED_BUTTON_MAKRO_SETTINGS) '' warnung nicht anzeigen - microsoft word localcomputer:0

				.AddInfoItem(Getlangtext(3528), "", -1, "", 0.5, Not UserSettings.Userauth.ALLOW_ADVANCED_BUTTON_MAKRO_SETTINGS) ''Makro Optionen ==============
				' These options reuse the caption texts 3524 to 3527 from the group above. Only
				' the keys with "b" instead of "a" tell the two macro groups apart.
				.AddCheckItem(Getlangtext(3529), Getlangtext(3530), 43, "runmakrobon", 42, False, 0.8, "", "", Not UserSettings.Userauth.ALLOW_ADVANCED_BUTTON_MAKRO_SETTINGS) '' makro dokument ausführen (microsoft word localcomputer:0)
				.AddCheckItem(Getlangtext(3524), Getlangtext(3525), 38, "runmakrobfunname", 38, False, 0.8, "", "", Not UserSettings.Userauth.ALLOW_ADVANCED_BUTTON_MAKRO_SETTINGS) '' funktionsname  AddStamp (microsoft word localcomputer:0)
				.AddCheckItem(Getlangtext(3526), Getlangtext(3527), 43, "runmakrobwarnon", 42, False, 0.8, "", "", Not UserSettings.Userauth.ALLOW_ADVANCED_BUTTON_MAKRO_SETTINGS) '' warnung nicht anzeigen - microsoft word localcomputer:0
				.SelectedIndex = 0
				.SwapTitelDescription = True
			End With
		Catch ex As Exception
			' An exception skips every block after the failing one. Those controls keep their
			' earlier position, items and tab index.
			mylog.AddLogData("Set View:", "Error while setview viewing " & ex.Message, True)
		End Try

	End Sub

	''' <summary>
	''' RefrListStamp:
	''' Fills txtStamp with the stamps a button can insert, then the manual stamps and stamps off
	''' entries. A stamp's key is its index in the stamp list, which is how the toolbar tooltip
	''' reads OStamps_Butt. Checks and manual stamp names made before the rebuild are kept, so a
	''' viewed button loses no edit.
	''' </summary>
	Private Sub RefrListStamp()
		Try
			Dim checkedkeys As New List(Of String)
			For Each ite As MyListItems In txtStamp.PopupList.Items
				If ite.ItemType = ItemType.CheckItem AndAlso ite.OptTypeSetting.itemchecked = optionstate.istrue Then checkedkeys.Add(ite.Key)
			Next
			Dim manualstamps As String = txtStamp.GetDescriptionByKey("manualstamps")

			With txtStamp
				.ClearAll()
				.AddListboxItemhiddeen(Getlangtext(148), "", 57, "view", 0.7) '' "Dokument stempeln"
				.AddInfoItem(Getlangtext(4001), "", -1, "", 0.5) '' Stempelauswahl
				For i As Integer = 0 To mysettings.TempStamps.Length - 1
					' Unused slots (OrderNumber 0) are no stamps. The checked text is the stamp's
					' name, so the box lists the chosen stamps.
					If mysettings.TempStamps(i).OrderNumber > 0 Then
						.AddCheckItem(mysettings.TempStamps(i).stampname, Getlangtext(470) & " " & mysettings.TempStamps(i).SourceID.ToString, 43, i.ToString, 42, False, 0.8, mysettings.TempStamps(i).stampname, "", False)
					End If
				Next
				.AddInfoItem(Getlangtext(3402), "", -1, "", 0.5)
				' The description holds the comma separated names of the manual stamps.
				.AddCheckItem(Getlangtext(3426), manualstamps, 38, "manualstamps", 38, False, 0.8)
				.AddCheckItem(Getlangtext(3428), Getlangtext(3429), 43, "stampsoff", 42, False, 0.8, Getlangtext(3428), "", False)
				For Each key As String In checkedkeys
					.IsChecked(key) = True
				Next
				.SelectedIndex = 0
			End With
		Catch ex As Exception
			mylog.AddLogData("Set View:", "Error while create stamp list of button " & ex.Message, True)
		End Try
	End Sub

	''' <summary>
	''' RefrListNAeButt:
	''' Fills lstNaeButton with the buttons that can follow the viewed button (PNextButt). Key "0"
	''' is no next button; the others are keyed by SourceID, as in lb_buttons. The viewed button is
	''' left out, so a button can't follow itself.
	''' </summary>
	Private Sub RefrListNAeButt()
		Try
			With lstNaeButton
				.ClearAll()
				.AddListboxItemToolIcon(Getlangtext(139), "", 31, "0", 0.7) '' "Kein nächster Druckauftrag"
				.AddInfoItem(Getlangtext(147), "", -1, "", 0.5) '' "Nächster Druckauftrag"
				For i As Integer = 0 To mysettings.TempButtons.Length - 1
					If mysettings.TempButtons(i).OrderNumber > 0 And i <> viewedbutt Then
						.AddListboxItem(mysettings.TempButtons(i).OCaption_Butt, Getlangtext(181) & " " & mysettings.TempButtons(i).SourceID.ToString, CInt(mysettings.TempButtons(i).ButtonIconIndex), mysettings.TempButtons(i).SourceID.ToString, 0.7)
					End If
				Next
				.SelectedIndex = 0
			End With
		Catch ex As Exception
			mylog.AddLogData("Set View:", "Error while create next button list " & ex.Message, True)
		End Try
	End Sub

End Class
