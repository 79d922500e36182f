Imports System.ComponentModel
Imports DalleRa
Imports DalleRa.QualaRio.Pigments

Partial Friend Class fOptionb
    Inherits System.Windows.Forms.Form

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
    ''' The step and offset entries ask for a new value in a dialog, and Cancel leaves the stored
    ''' value alone. Every other entry just re-reads the checkbox states. Errors are logged, not
    ''' raised.
    ''' </summary>
    Private Sub cbo_Nroptions_CheckboxItemStateChanged(current As DalleRa.QualaRio.FluentModule.MyListItems) Handles cbo_Nroptions.CheckboxItemStateChanged
        Try
            Select Case current.Key
                Case "nrschrittweite"
                    Dim myinput As New MyInputBox(getlangtext(4835), mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Schrittweite, "", False, True, True, 1, 32767, "") ' Wie viel soll hochgezählt werden?
                    myinput.ShowDialog(Me)
                    If myinput.Canceled = False Then
                        mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Schrittweite = Val(myinput.TextInput)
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
    ''' Copies the checkbox states into the stamp's settings, rebuilds the summary text, then
    ''' refreshes the preview. The settings are written first so the preview uses the new values.
    ''' </summary>
    Private Sub refresh_cbo_Nroptions()
        Try
            Dim str As String = ""
            ' A step of 1 adds nothing to the summary.
            If mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Schrittweite <> 1 Then
                str = getlangtext(4840) & mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Schrittweite.ToString
            End If
            If cbo_Nroptions.IsChecked("startnumzero") Then
                mysettings.TempStamps(viewedstamp).Numernkreis.Opt_StartnummerO = True
                str = str & getlangtext(4841)
            Else
                mysettings.TempStamps(viewedstamp).Numernkreis.Opt_StartnummerO = False
            End If
            ' With an offset of 0, Opt_OffsetOneTime keeps its earlier value and no offset text is
            ' added.
            If mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Offsetwert > 0 Then
                str = str & getlangtext(4842) & mysettings.TempStamps(viewedstamp).Numernkreis.Opt_Offsetwert.ToString
                If cbo_Nroptions.IsChecked("offsetsingle") Then
                    str = str & getlangtext(4843)
                    mysettings.TempStamps(viewedstamp).Numernkreis.Opt_OffsetOneTime = True
                Else
                    mysettings.TempStamps(viewedstamp).Numernkreis.Opt_OffsetOneTime = False
                End If
            End If
            ' Example: step 5, start at zero checked, offset 10 gives text 4840 & "5" & text 4841
            ' & text 4842 & "10".
            cbo_Nroptions.AdditionalTitelInfo = str
            Call Nummernkreis_Dopreview()
        Catch ex As Exception
            mylog.AddLogData("refresh_cbo_Nroptions:", "Error " & ex.Message, True)
        End Try
    End Sub


End Class
