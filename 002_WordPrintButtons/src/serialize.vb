Imports WordPrintButtons.Settingsm
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Serialization
Imports System.IO
Imports System.Xml
Imports WordPrintButtons.WPBPrintticket.MyTicket


Module serialize

    ''' <summary>
    ''' Set by streamtofile to the remapped file name, both when it writes the file and when it is
    ''' only asked for the path.
    ''' </summary>
    Public CurrentSettingsLoadedFrom As String = ""
    Public mysettings As Settingsm
    ''' <summary>
    ''' Holds the external button set; loadandbindexternalbuttons sorts its WorkButtons and binds
    ''' its buttons and stamps into mysettings.
    ''' </summary>
    Public extaernsettings As Settingsm
    Public mylog As logvalues
    Public jrticket As WPBPrintticket.MyTicket
    ''' <summary>
    ''' Being a structure, this starts with Nothing in its string fields until LoadXML_Settings
    ''' assigns the constructor defaults. Get_OverloadedXmLLokalFilename calls EndsWith on
    ''' USE_FILENAME, so LoadXML_Settings has to run before either remapping routine is used.
    ''' </summary>
    Public UserSettings As serialize.XMLSettings

    ''' <summary>
    ''' Fills UserSettings from an XML file and returns True when the file was read or was absent.
    ''' On a read or conversion error it restores the defaults, logs the error and reaches no
    ''' Return, so the result is False. An empty path means the local wpbsett.xml in the base
    ''' directory, which may redirect to another file through load_wpb_sett_from_path.
    ''' </summary>
    Public Function LoadXML_Settings(ByVal path As String) As Boolean

        Dim xmlsettingsfile As String
        ' BaseDirectory may or may not end with a backslash, so one is added only when missing;
        ' for example "C:\WPB" becomes "C:\WPB\wpbsett.xml".
        If path = "" Then
            xmlsettingsfile = AppDomain.CurrentDomain.BaseDirectory
            If xmlsettingsfile.EndsWith("\") = False Then
                xmlsettingsfile = xmlsettingsfile + "\"
            End If
            xmlsettingsfile = xmlsettingsfile + "wpbsett.xml"
        Else
            xmlsettingsfile = path
            mylog.AddLogData("User Settings:", "Load XML File, from external path " & xmlsettingsfile, False)
            ' When the external file is missing, the copy saved on the last successful external
            ' read is used instead. Because path stays non-empty, that copy cannot redirect again.
            If File.Exists(xmlsettingsfile) = False Then
                'can not  found try locale file on default location
                xmlsettingsfile = AppDomain.CurrentDomain.BaseDirectory
                If xmlsettingsfile.EndsWith("\") = False Then
                    xmlsettingsfile = xmlsettingsfile + "\"
                End If
                xmlsettingsfile = xmlsettingsfile + "wpbsett_last_net_access.xml"
                mylog.AddLogData("User Settings:", "XML File on external path not found, load local copy from last access." & xmlsettingsfile, False)
            End If
        End If
        ' Reset before parsing, so every attribute the file omits keeps its default and nothing
        ' from an earlier call carries over.
        UserSettings = New XMLSettings(True)
        Try
            ' A missing file is not an error: the defaults just set stand, and the call reports
            ' success.
            If File.Exists(xmlsettingsfile) = False Then
                mylog.AddLogData("User Settings:", "No XML File, load default settings " & xmlsettingsfile, False)
                Return True
                Exit Function

            End If
        Catch ex2 As Exception

        End Try
        Dim translatefilesta As System.IO.StreamReader = Nothing
        Try

            ' The StreamReader decodes the bytes as ISO-8859-1 before the XML reader sees any
            ' text.
            translatefilesta = New System.IO.StreamReader(xmlsettingsfile, System.Text.Encoding.GetEncoding("iso-8859-1"))

            ' With XmlResolver set to Nothing, the reader does not fetch external DTDs or
            ' entities.
            Dim xmlreader As System.Xml.XmlReader = New Xml.XmlTextReader(translatefilesta) With {.XmlResolver = Nothing}

            Dim xmlr As XmlReader = xmlreader
            While xmlr.Read

                Select Case xmlr.NodeType
                    Case XmlNodeType.Element
                        ' Only elements that carry attributes are considered, and values come from
                        ' attributes, never from element text. Element and attribute names are
                        ' lowered before matching, so matching ignores case; unknown element names
                        ' fall through Case Else and are skipped.
                        If xmlr.AttributeCount > 0 Then
                            Select Case xmlr.Name.ToLower
                                Case "general"
                                    While xmlr.MoveToNextAttribute
                                        Select Case xmlr.Name.ToLower
                                            Case "load_wpb_sett_from_path"
                                                UserSettings.LOAD_WPBSETT_FROM_PATH = xmlr.Value
                                                ' Only the local file may redirect. When path is
                                                ' empty and this attribute is set, the reader is
                                                ' closed and the load restarts from that path, and
                                                ' the nested result is returned as is. The nested
                                                ' call resets UserSettings, so attributes already
                                                ' read here are discarded, and its non-empty path
                                                ' stops any further redirect.
                                                If UserSettings.LOAD_WPBSETT_FROM_PATH <> "" And path = "" Then
                                                    xmlreader.Close()
                                                    Return LoadXML_Settings(UserSettings.LOAD_WPBSETT_FROM_PATH)
                                                End If
                                            Case "LICENSE".ToLower
                                                UserSettings.License = xmlr.Value
                                            Case "AUTO_RESTORE_OLD_TOOLBAR".ToLower
                                                ' CBool accepts "True" or "False" in any letter
                                                ' case, and numeric strings ("0" gives False, other
                                                ' numbers give True). Any other text throws, which
                                                ' sends the whole load to the Catch below.
                                                UserSettings.AUTO_RESTORE_OLD_TOOLBAR = CBool(xmlr.Value)
                                            Case "SET_OFFICE_120".ToLower
                                                UserSettings.SET_OFFICE_120 = CBool(xmlr.Value)
                                        End Select
                                    End While
                                Case "SETTINGS".ToLower
                                    While xmlr.MoveToNextAttribute
                                        Select Case xmlr.Name.ToLower
                                            Case "CUSTOMER_HELPFILE".ToLower
                                                UserSettings.Settings.CUSTOMER_HELPFILE = xmlr.Value
                                            Case "SETLANGUAGE".ToLower
                                                UserSettings.Settings.SETLANGUAGE = xmlr.Value

                                            Case "BUTTON_STANDARD_CAPTION".ToLower
                                                UserSettings.Settings.BUTTON_STANDARD_CAPTION = xmlr.Value
                                            Case "BUTTON_WATERMARK_CAPTION".ToLower
                                                UserSettings.Settings.BUTTON_WATERMARK_CAPTION = xmlr.Value
                                            Case "BUTTON_SETTINGS_CAPTION".ToLower
                                                UserSettings.Settings.BUTTON_SETTINGS_CAPTION = xmlr.Value

                                            Case "BUTTON_STANDARD_Set_Caption".ToLower
                                                UserSettings.Settings.BUTTON_STANDARD_Set_Caption = CBool(xmlr.Value)
                                            Case "BUTTON_WATERMARK_Set_Caption".ToLower
                                                UserSettings.Settings.BUTTON_WATERMARK_Set_Caption = CBool(xmlr.Value)
                                            Case "BUTTON_SETTINGS_Set_Caption".ToLower
                                                UserSettings.Settings.BUTTON_SETTINGS_Set_Caption = CBool(xmlr.Value)

                                            Case "SET_TOOLBAR_STYLE".ToLower
                                                UserSettings.Settings.SET_TOOLBAR_STYLE = CBool(xmlr.Value)
                                            Case "TOOLBAR_STYLE".ToLower
                                                UserSettings.Settings.TOOLBAR_STYLE = xmlr.Value
                                            Case "CUSTOMER_HELP_Caption".ToLower
                                                UserSettings.Settings.CUSTOMER_HELP_Caption = xmlr.Value
                                            Case "SET_Document_Protect".ToLower
                                                UserSettings.Settings.SET_Document_Protect = CBool(xmlr.Value)
                                            Case "Document_Do_unprotect".ToLower
                                                UserSettings.Settings.Document_Do_unprotect = CBool(xmlr.Value)
                                            Case "Document_Do_unprotect_Password".ToLower
                                                UserSettings.Settings.Document_Do_unprotect_Password = xmlr.Value
                                            Case "Document_Do_Reprotect".ToLower
                                                UserSettings.Settings.Document_Do_Reprotect = CBool(xmlr.Value)
                                            Case "SET_Show_Settings_Password".ToLower
                                                UserSettings.Settings.SET_Show_Settings_Password = CBool(xmlr.Value)
                                            Case "Show_Settings_UsePassword".ToLower
                                                UserSettings.Settings.Show_Settings_UsePassword = CBool(xmlr.Value)
                                            Case "Show_Settings_Password".ToLower
                                                UserSettings.Settings.Show_Settings_Password = xmlr.Value
                                            ' Attribute names not listed for SETTINGS are ignored.
                                            Case Else
                                                Dim i As String = xmlr.Name.ToLower

                                        End Select
                                    End While
                                Case "USERAUTHORIZATION".ToLower
                                    While xmlr.MoveToNextAttribute
                                        Select Case xmlr.Name.ToLower
                                            Case "LIMIT_PATH".ToLower
                                                UserSettings.Userauth.LIMIT_PATH = xmlr.Value
                                            Case "EXPAND_PATH".ToLower
                                                UserSettings.Userauth.EXPAND_PATH = xmlr.Value
                                            Case "USE_FILENAME".ToLower
                                                UserSettings.Userauth.USE_FILENAME = xmlr.Value

                                            Case "ALLOW_OPEN_SETTING_DIALOG".ToLower
                                                UserSettings.Userauth.ALLOW_OPEN_SETTING_DIALOG = CBool(xmlr.Value)
                                            Case "ALLOW_Save_SETTINGS".ToLower
                                                UserSettings.Userauth.ALLOW_Save_SETTINGS = CBool(xmlr.Value)
                                            Case "ALLOW_LANGUAGE_SETTING".ToLower
                                                UserSettings.Userauth.ALLOW_LANGUAGE_SETTING = CBool(xmlr.Value)
                                            Case "ALLOW_TOOLBAR_SETTING".ToLower
                                                UserSettings.Userauth.ALLOW_TOOLBAR_SETTING = CBool(xmlr.Value)
                                            Case "ALLOW_DOCUMENT_PROTECTION_SETTING".ToLower
                                                UserSettings.Userauth.ALLOW_DOCUMENT_PROTECTION_SETTING = CBool(xmlr.Value)
                                            Case "ALLOW_PASSWORD_SETTINGS".ToLower
                                                UserSettings.Userauth.ALLOW_PASSWORD_SETTINGS = CBool(xmlr.Value)
                                            Case "ALLOW_LICENSE_SETTINGS".ToLower
                                                UserSettings.Userauth.ALLOW_LICENSE_SETTINGS = CBool(xmlr.Value)
                                            Case "ALLOW_VIDEO_TUTORIALS".ToLower
                                                UserSettings.Userauth.ALLOW_VIDEO_TUTORIALS = CBool(xmlr.Value)
                                            Case "ALLOW_SAVE_AS_SETTINGS".ToLower
                                                UserSettings.Userauth.ALLOW_SAVE_AS_SETTINGS = CBool(xmlr.Value)
                                            Case "ALLOW_LOAD_SETTINGS_FROM".ToLower
                                                UserSettings.Userauth.ALLOW_LOAD_SETTINGS_FROM = CBool(xmlr.Value)

                                            Case "ALLOW_EDIT_BUTTON".ToLower
                                                UserSettings.Userauth.ALLOW_EDIT_BUTTON = CBool(xmlr.Value)
                                            Case "ALLOW_ADD_NEW_BUTTON".ToLower
                                                UserSettings.Userauth.ALLOW_ADD_NEW_BUTTON = CBool(xmlr.Value)
                                            Case "ALLOW_DELETE_BUTTON".ToLower
                                                UserSettings.Userauth.ALLOW_DELETE_BUTTON = CBool(xmlr.Value)
                                            Case "ALLOW_ORDER_BUTTON".ToLower
                                                UserSettings.Userauth.ALLOW_ORDER_BUTTON = CBool(xmlr.Value)

                                            Case "ALLOW_EDIT_WATERMARK".ToLower
                                                UserSettings.Userauth.ALLOW_EDIT_WATERMARK = CBool(xmlr.Value)
                                            Case "ALLOW_ADD_NEW_WATERMARK".ToLower
                                                UserSettings.Userauth.ALLOW_ADD_NEW_WATERMARK = CBool(xmlr.Value)
                                            Case "ALLOW_DELETE_WATERMARK".ToLower
                                                UserSettings.Userauth.ALLOW_DELETE_WATERMARK = CBool(xmlr.Value)
                                            Case "ALLOW_ORDER_WATERMARK".ToLower
                                                UserSettings.Userauth.ALLOW_ORDER_WATERMARK = CBool(xmlr.Value)

                                            Case "ALLOW_ADVANCED_BUTTON_PASSWORD_SETTINGS".ToLower
                                                UserSettings.Userauth.ALLOW_ADVANCED_BUTTON_PASSWORD_SETTINGS = CBool(xmlr.Value)
                                            Case "ALLOW_ADVANCED_EXTERNAL_BUTTON_SETTINGS".ToLower
                                                UserSettings.Userauth.ALLOW_ADVANCED_EXTERNAL_BUTTON_SETTINGS = CBool(xmlr.Value)
                                            Case "ALLOW_ADVANCED_BUTTON_MAKRO_SETTINGS".ToLower
                                                UserSettings.Userauth.ALLOW_ADVANCED_BUTTON_MAKRO_SETTINGS = CBool(xmlr.Value)

                                            ' Attribute names not listed for USERAUTHORIZATION are
                                            ' ignored.
                                            Case Else
                                                Dim i As Long = 0

                                        End Select
                                    End While
                                Case "EXTERNALBUTTONS".ToLower
                                    While xmlr.MoveToNextAttribute
                                        Select Case xmlr.Name.ToLower
                                            Case "PATH".ToLower
                                                UserSettings.ExtButt.PATH = xmlr.Value
                                            Case "CURRENT_NAME".ToLower
                                                UserSettings.ExtButt.CURRENT_NAME = xmlr.Value
                                            Case "SHOW_IN_SETTING_DIALOG".ToLower
                                                UserSettings.ExtButt.SHOW_IN_SETTING_DIALOG = CBool(xmlr.Value)
                                            Case "USE_WATERMARKS".ToLower
                                                UserSettings.ExtButt.USE_WATERMARKS = CBool(xmlr.Value)
                                            Case "SHOW_WATERMARKS_IN_SETTING_DIALOG".ToLower
                                                UserSettings.ExtButt.SHOW_WATERMARKS_IN_SETTING_DIALOG = CBool(xmlr.Value)
                                            Case Else
                                                Dim i As Long = 0
                                        End Select
                                    End While
                                Case Else

                            End Select
                        End If

                End Select
            End While
            xmlr.Close()
            xmlr = Nothing
            ' After an external file has been read, it is copied over the local
            ' wpbsett_last_net_access.xml so the fallback above has a recent copy. Copy errors are
            ' swallowed, for example when path itself was missing and the fallback copy was the
            ' file read.
            If path <> "" Then
                xmlsettingsfile = AppDomain.CurrentDomain.BaseDirectory
                If xmlsettingsfile.EndsWith("\") = False Then
                    xmlsettingsfile = xmlsettingsfile + "\"
                End If
                xmlsettingsfile = xmlsettingsfile + "wpbsett_last_net_access.xml"
                Try

                    System.IO.File.Copy(path, xmlsettingsfile, True)
                Catch ex As Exception

                End Try
            End If
            Return True
        Catch ex As Exception
            If translatefilesta IsNot Nothing Then translatefilesta.Close()
            mylog.AddLogData("User Settings:", "Error while reading xml, load default settings " & xmlsettingsfile, True)
            UserSettings = New XMLSettings(True)
        End Try

    End Function
    ''' <summary>
    ''' Applies the XML overrides onto a Settingsm through the ByRef argument.
    ''' streamfromfile_without_xml_overwrite calls it after every load, including the path that
    ''' falls back to default settings.
    ''' </summary>
    Private Function Overloadxmlsettings(ByRef LoadtoSettings As Settingsm)


        ' The codes are compared with case. Any other value, including the default "", leaves the
        ' language stored in the binary file unchanged; for example "DE" changes nothing.
        Select Case UserSettings.Settings.SETLANGUAGE
            Case "de"
                LoadtoSettings.mygeneralsett.UILanguage = Settingsm.languages.xgerman
            Case "en"
                LoadtoSettings.mygeneralsett.UILanguage = Settingsm.languages.xenglish
            Case "nl"
                LoadtoSettings.mygeneralsett.UILanguage = Settingsm.languages.xdutch
        End Select
        ' Each caption is copied only when its Set_Caption flag is True. With the flag set and an
        ' empty caption, the stored caption is replaced by "".
        If UserSettings.Settings.BUTTON_STANDARD_Set_Caption Then
            LoadtoSettings.StandPrintButtonBez = UserSettings.Settings.BUTTON_STANDARD_CAPTION
        End If
        If UserSettings.Settings.BUTTON_SETTINGS_Set_Caption Then
            LoadtoSettings.SettingsButtonBez = UserSettings.Settings.BUTTON_SETTINGS_CAPTION
        End If
        If UserSettings.Settings.BUTTON_WATERMARK_Set_Caption Then
            LoadtoSettings.Stampbuttonbez = UserSettings.Settings.BUTTON_WATERMARK_CAPTION
        End If


        ' Only the exact strings "short" and "long" switch the toolbar; any other value leaves
        ' UseSmalToolbar as loaded.
        If UserSettings.Settings.SET_TOOLBAR_STYLE Then
            Select Case UserSettings.Settings.TOOLBAR_STYLE
                Case "short"
                    LoadtoSettings.UseSmalToolbar = True
                Case "long"
                    LoadtoSettings.UseSmalToolbar = False
            End Select
        End If

    End Function

    ''' <summary>
    ''' Returns the forced file name only when it ends in ".wpb", compared with case. For example
    ''' "team.wpb" is used, while "team.WPB" or "team.xml" give "", which means no override.
    ''' </summary>
    Friend Function Get_OverloadedXmLLokalFilename() As String

        Return If(UserSettings.Userauth.USE_FILENAME.EndsWith(".wpb"), UserSettings.Userauth.USE_FILENAME, "")
    End Function

    ''' <summary>
    ''' Builds the forced settings folder as base\WordPrintButtons\expansion, or returns "" when
    ''' LIMIT_PATH is empty. A recognised keyword picks a special folder, and any other LIMIT_PATH
    ''' text is used literally as the base. For example, "MyDocuments" with EXPAND_PATH "UserName"
    ''' gives &lt;Documents&gt;\WordPrintButtons\&lt;user name&gt;.
    ''' </summary>
    Friend Function Get_OverloadedXmLLokalPath() As String
        If UserSettings.Userauth.LIMIT_PATH <> "" Then
            Dim path As String = UserSettings.Userauth.LIMIT_PATH
            Select Case UserSettings.Userauth.LIMIT_PATH.ToLower
                Case "AllUsersApplicationData".ToLower
                    path = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
                Case "CurrentUserApplicationData".ToLower
                    path = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
                Case "MyDocuments".ToLower
                    path = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                Case "MyPictures".ToLower
                    path = My.Computer.FileSystem.SpecialDirectories.MyPictures
                Case "ProgramFiles".ToLower
                    path = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
                Case "WPBInstallPath".ToLower
                    path = System.AppDomain.CurrentDomain.BaseDirectory
                Case "CommonProgramFiles".ToLower
                    path = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonProgramFiles)
                Case "DesktopDirectory".ToLower
                    path = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
                Case "Templates".ToLower
                    path = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Templates)
            End Select
            ' An empty or unrecognised EXPAND_PATH leaves expandpath as "". Path.Combine with ""
            ' returns the left part unchanged, so the result then ends in \WordPrintButtons.
            Dim expandpath As String = ""
            Select Case UserSettings.Userauth.EXPAND_PATH.ToLower
                Case "UserName".ToLower
                    expandpath = System.Environment.UserName
                Case "MachineName".ToLower
                    expandpath = System.Environment.MachineName
                Case "UserMachineName".ToLower
                    ' The two names are joined with no separator; user "u1" on machine "pc7" gives
                    ' "u1pc7".
                    expandpath = System.Environment.UserName & System.Environment.MachineName
                Case "MachineUserName".ToLower
                    expandpath = System.Environment.MachineName & System.Environment.UserName
            End Select
            path = System.IO.Path.Combine(path, "WordPrintButtons")
            path = System.IO.Path.Combine(path, expandpath)
            Return path
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Loads the external buttons settings, if configured, and binds them to the current settings.
    ''' </summary>
    Public Sub loadandbindexternalbuttons()

        ' Both the set name and the path must be non-blank after trimming. Otherwise no external
        ' set is loaded, but mysettings is still sorted at the end.
        If UserSettings.ExtButt.CURRENT_NAME.Trim <> "" And UserSettings.ExtButt.PATH.Trim <> "" Then
            mylog.AddLogData("XML External Buttons:", "Load Buttons", False)
            Dim buttonbarpath As String = ""
            buttonbarpath = UserSettings.ExtButt.PATH
            ' Only the path is passed on; CURRENT_NAME here serves only as the gate for loading.
            Registr.loadExternalButtonssettings(buttonbarpath)
            ' The external list is sorted before binding, so its buttons are handed to mysettings
            ' in order-number sequence.
            extaernsettings.SortWorkButtonsByOrdernum()
            mysettings.BindExternalButtons(extaernsettings.WorkButtons)
            mysettings.BindExternalStamps(extaernsettings.WorkStamps)
        End If
        ' Runs whether or not external buttons were bound, so the main list always ends up sorted
        ' by order number.
        mysettings.SortWorkButtonsByOrdernum()
    End Sub
    ''' <summary>
    ''' Writes xsettings with BinaryFormatter to the remapped file name, returning True on success
    ''' and False after logging any exception. With getoverloadedpath True, it writes nothing and
    ''' only records the remapped name in CurrentSettingsLoadedFrom.
    ''' </summary>
    Public Function streamtofile(ByVal filename As String, ByVal xsettings As Settingsm, ByVal getoverloadedpath As Boolean) As Boolean

        Dim myfile As FileStream = Nothing
        Dim myBinaryFormatter As BinaryFormatter
        Dim err As Boolean = False


        ' The path override keeps the file name and swaps the folder. For example, "C:\x\a.wpb"
        ' with LIMIT_PATH "WPBInstallPath" and no expansion becomes <install
        ' dir>\WordPrintButtons\a.wpb.
        If Get_OverloadedXmLLokalPath() <> "" Then
            Dim filepath As String = IO.Path.GetFileName(filename)
            Dim oldfilename As String = filename
            filename = System.IO.Path.Combine(Get_OverloadedXmLLokalPath(), filepath)
            mylog.AddLogData("XML_Overwrite:", "LIMIT_PATH " & UserSettings.Userauth.LIMIT_PATH & " maps from " & oldfilename & " to " & filename, False)
        End If
        ' Applied after the folder override, so it replaces the file name inside the already
        ' remapped folder. With USE_FILENAME "b.wpb", the example above becomes <install
        ' dir>\WordPrintButtons\b.wpb.
        If Get_OverloadedXmLLokalFilename() <> "" Then
            Dim filepath As String = IO.Path.GetDirectoryName(filename)
            filepath = IO.Path.Combine(filepath, Get_OverloadedXmLLokalFilename())
            mylog.AddLogData("XML_Overwrite:", "SET_Load_LokalSettings_Filename maps from " & filename & " to " & filepath, False)
            filename = filepath
        End If
        ' This early exit lets callers learn the effective settings path without writing anything.
        If getoverloadedpath = True Then
            CurrentSettingsLoadedFrom = filename
            Return True : Exit Function
        End If

        Try

            ' An install date before 1 January 2000, such as the default Date value, is treated as
            ' unset and replaced with the current time before saving.
            If xsettings.mygeneralsett._installdate < CDate("1.1.2000") Then
                xsettings.mygeneralsett._installdate = Now()
            End If
            ' The work lists are rebuilt with False before serializing, whereas loading rebuilds
            ' them with True.
            xsettings.CreateWorkButtons(False)
            xsettings.CreateWorkStamps(False)
            ' Recorded before the write, so CurrentSettingsLoadedFrom holds the new name even if
            ' the write fails.
            CurrentSettingsLoadedFrom = filename
            ' FileMode.Create replaces an existing file. The target folder must already exist,
            ' because FileStream does not create folders.
            myfile = New FileStream(filename, FileMode.Create)
            myBinaryFormatter = New BinaryFormatter
            myBinaryFormatter.Serialize(myfile, xsettings)
            myfile.Close()
            mylog.AddLogData("StreamToFile:", filename, False)
        Catch ex As Exception
            If myfile IsNot Nothing Then myfile.Close()
            mylog.AddLogData("StreamToFile:", ex.Message, True)
            'save error
            err = True
        End Try
        ' err is set only in the Catch, so True means Serialize finished and the file was closed.
        Return Not err
    End Function
    ''' <summary>
    ''' Lädt die Einstellungen und wendet die Pfad- und Dateinamenvorgaben der XML Datei an, falls vorhanden
    ''' </summary>
    Public Function Streamfromfile_WithXMLOverwrite(ByVal filename As String, ByRef LoadtoSettings As Settingsm) As String

        ' Uses the same remapping as streamtofile, so reading and writing agree on the file
        ' location.
        If Get_OverloadedXmLLokalPath() <> "" Then
            Dim filepath As String = IO.Path.GetFileName(filename)
            Dim oldfilename As String = filename
            filename = System.IO.Path.Combine(Get_OverloadedXmLLokalPath(), filepath)
            mylog.AddLogData("XML_Overwrite:", "LIMIT_PATH " & UserSettings.Userauth.LIMIT_PATH & " maps from " & oldfilename & " to " & filename, False)
        End If
        If Get_OverloadedXmLLokalFilename() <> "" Then
            Dim filepath As String = IO.Path.GetDirectoryName(filename)
            filepath = IO.Path.Combine(filepath, Get_OverloadedXmLLokalFilename())
            mylog.AddLogData("XML_Overwrite:", "SET_Load_LokalSettings_Filename maps from " & filename & " to " & filepath, False)
            filename = filepath
        End If
        ' filename is passed ByRef and is cleared to "" when the file does not exist. The caller
        ' therefore gets "" back in that case, and the mapped name otherwise.
        streamfromfile_without_xml_overwrite(filename, LoadtoSettings)
        Return filename
    End Function

    ''' <summary>
    ''' Replaces LoadtoSettings with a fresh Settingsm and deserializes filename into it. It then
    ''' always applies the XML overrides and rebuilds the work buttons and stamps, so the caller
    ''' gets a built object even when the file is missing or unreadable. Returns False when
    ''' Deserialize threw.
    ''' </summary>
    Public Function streamfromfile_without_xml_overwrite(ByRef filename As String, ByRef LoadtoSettings As Settingsm) As Boolean

        ' If Deserialize throws, LoadtoSettings stays as this fresh default instance.
        LoadtoSettings = New Settingsm
        Dim loadfailed As Boolean = False

        ' The binder checks each type named in the stream through SettingsType before the type is
        ' created. A rejected type throws SerializationException, which the inner Catch turns into
        ' loadfailed.
        Dim myBinaryFormatter As New BinaryFormatter With {.Binder = New SettingsDeserializationBinder}
        Try
            If File.Exists(filename) = False Then
                mylog.AddLogData("StreamFromFile:", "File not found " & filename & " load default settings", False)
                ' Clearing the ByRef name tells the caller that defaults were used. The GoTo skips
                ' reading and ticket loading and goes straight to building buttons.
                filename = ""
                GoTo firststart
            End If
        Catch ex As Exception

        End Try
        Try
            Dim myfile As New FileStream(filename, FileMode.Open, FileAccess.Read)
            Try
                ' When loadfremdapplication is set, a different binder is used: it maps every type
                ' to this assembly and turns any Settingsm type name into
                ' WordPrintButtons.Settingsm.
                If Registr.loadfremdapplication = False Then
                    LoadtoSettings = DirectCast(myBinaryFormatter.Deserialize(myfile), Settingsm)
                Else
                    Dim binFormat As BinaryFormatter = New BinaryFormatter()
                    binFormat.Binder = New Version1ToVersion2DeserializationBinder()
                    LoadtoSettings = DirectCast(binFormat.Deserialize(myfile), Settingsm)
                End If

            Catch ex As Exception
                mylog.AddLogData("StreamFromFile:", ex.Message, True)
                loadfailed = True
            End Try

            ' Runs whether or not Deserialize succeeded, so the file is closed before the ticket
            ' step and checkversion.
            myfile.Close()
            Try
                ' Errors from the ticket step are swallowed, so they never mark the load as
                ' failed.
                streamticketfromfile(filename, LoadtoSettings)
            Catch ex As Exception
                'no print ticket found
            End Try

            ' Runs on the deserialized object or, after a failed Deserialize, on the fresh
            ' defaults.
            LoadtoSettings.checkversion()
            If Not loadfailed Then mylog.AddLogData("StreamFromFile File load complete:", filename, False)
        Catch ex As Exception
            mylog.AddLogData("StreamFromFile:", ex.Message, True)
        End Try
' Reached after a normal load, after an exception while opening or reading the file, and after a
' missing file.
firststart:
        'build buttons
        Try
            ' Overrides are applied on every path through this function, before the work buttons
            ' and stamps are built.
            Overloadxmlsettings(LoadtoSettings)
            LoadtoSettings.CreateWorkButtons(True)
            LoadtoSettings.CreateWorkStamps(True)
            mylog.AddLogData("StreamFromFile build buttons complete:", filename, False)
            ' If building throws, this Return is skipped and the function ends without one, so its
            ' result is False.
            Return Not loadfailed
        Catch ex As Exception
            mylog.AddLogData("StreamFromFile:", ex.Message, True)
        End Try
    End Function

    ''' <summary>
    ''' Only assigns a new MyTicket to jrticket; any exception from its constructor is swallowed.
    ''' With no Return, the result is always False.
    ''' </summary>
    Private Function streamticketfromfile(ByVal filename As String, ByRef LoadtoSettings As Settingsm) As Boolean

        Try
            jrticket = New WPBPrintticket.MyTicket
        Catch ex2 As Exception

        End Try
    End Function
    ''' <summary>
    ''' Settings from xml file
    ''' </summary>
    Public Structure XMLSettings
        ''' <summary>
        ''' When set in the local file, LoadXML_Settings restarts from this path.
        ''' </summary>
        Public LOAD_WPBSETT_FROM_PATH As String
        Public License As String
        Public Settings As settings_xml
        Public Userauth As USERAUTHORIZATION_xml
        Public ExtButt As EXTERNALBUTTONS_xml
        Public AUTO_RESTORE_OLD_TOOLBAR As Boolean
        Public SET_OFFICE_120 As Boolean
        ''' <summary>
        ''' Visual Basic structures cannot declare a parameterless Sub New, so this Boolean only
        ''' selects this initializer and its value is ignored. The defaults grant every ALLOW_
        ''' permission, switch off all captions, protection and password options, and leave every
        ''' path as "".
        ''' </summary>
        Public Sub New(dummy As Boolean)
            LOAD_WPBSETT_FROM_PATH = ""
            License = ""
            AUTO_RESTORE_OLD_TOOLBAR = False
            SET_OFFICE_120 = False

            Settings.CUSTOMER_HELPFILE = ""
            Settings.SETLANGUAGE = ""
            Settings.BUTTON_STANDARD_CAPTION = ""
            Settings.BUTTON_WATERMARK_CAPTION = ""
            Settings.BUTTON_SETTINGS_CAPTION = ""

            Settings.BUTTON_STANDARD_Set_Caption = False
            Settings.BUTTON_WATERMARK_Set_Caption = False
            Settings.BUTTON_SETTINGS_Set_Caption = False

            Settings.SET_TOOLBAR_STYLE = False
            ' "short" takes effect only when SET_TOOLBAR_STYLE is switched on.
            Settings.TOOLBAR_STYLE = "short"
            Settings.CUSTOMER_HELP_Caption = ""
            Settings.SET_Document_Protect = False
            Settings.Document_Do_unprotect = False
            Settings.Document_Do_unprotect_Password = ""
            Settings.Document_Do_Reprotect = False
            Settings.SET_Show_Settings_Password = False
            Settings.Show_Settings_UsePassword = False
            Settings.Show_Settings_Password = ""

            Userauth.LIMIT_PATH = ""
            Userauth.EXPAND_PATH = ""
            Userauth.USE_FILENAME = ""

            ' The policy starts with every permission granted; an XML file withdraws a right by
            ' setting its attribute to False.
            Userauth.ALLOW_OPEN_SETTING_DIALOG = True
            Userauth.ALLOW_Save_SETTINGS = True
            Userauth.ALLOW_LANGUAGE_SETTING = True
            Userauth.ALLOW_TOOLBAR_SETTING = True
            Userauth.ALLOW_DOCUMENT_PROTECTION_SETTING = True
            Userauth.ALLOW_PASSWORD_SETTINGS = True
            Userauth.ALLOW_LICENSE_SETTINGS = True
            Userauth.ALLOW_VIDEO_TUTORIALS = True
            Userauth.ALLOW_SAVE_AS_SETTINGS = True
            Userauth.ALLOW_LOAD_SETTINGS_FROM = True

            Userauth.ALLOW_EDIT_BUTTON = True
            Userauth.ALLOW_ADD_NEW_BUTTON = True
            Userauth.ALLOW_DELETE_BUTTON = True
            Userauth.ALLOW_ORDER_BUTTON = True

            Userauth.ALLOW_EDIT_WATERMARK = True
            Userauth.ALLOW_ADD_NEW_WATERMARK = True
            Userauth.ALLOW_DELETE_WATERMARK = True
            Userauth.ALLOW_ORDER_WATERMARK = True

            Userauth.ALLOW_ADVANCED_BUTTON_PASSWORD_SETTINGS = True
            Userauth.ALLOW_ADVANCED_EXTERNAL_BUTTON_SETTINGS = True
            Userauth.ALLOW_ADVANCED_BUTTON_MAKRO_SETTINGS = True

            ExtButt.PATH = ""
            ExtButt.CURRENT_NAME = ""
            ' External buttons and watermarks default to shown and in use, but they are loaded
            ' only once PATH and CURRENT_NAME are both non-blank.
            ExtButt.SHOW_IN_SETTING_DIALOG = True
            ExtButt.USE_WATERMARKS = True
            ExtButt.SHOW_WATERMARKS_IN_SETTING_DIALOG = True
        End Sub
    End Structure

    ''' <summary>
    ''' Filled from the attributes of the EXTERNALBUTTONS element.
    ''' </summary>
    Public Structure EXTERNALBUTTONS_xml

        Public PATH As String
        Public CURRENT_NAME As String
        Public SHOW_IN_SETTING_DIALOG As Boolean
        Public USE_WATERMARKS As Boolean
        Public SHOW_WATERMARKS_IN_SETTING_DIALOG As Boolean
    End Structure
    ''' <summary>
    ''' Filled from the attributes of the USERAUTHORIZATION element. LIMIT_PATH, EXPAND_PATH and
    ''' USE_FILENAME drive the file-location remapping.
    ''' </summary>
    Public Structure USERAUTHORIZATION_xml

        ''' <summary>
        ''' Holds either a special-folder keyword or a literal base path, as resolved by
        ''' Get_OverloadedXmLLokalPath.
        ''' </summary>
        Public LIMIT_PATH As String
        Public EXPAND_PATH As String
        Public USE_FILENAME As String

        Public ALLOW_OPEN_SETTING_DIALOG As Boolean
        Public ALLOW_Save_SETTINGS As Boolean
        Public ALLOW_LANGUAGE_SETTING As Boolean
        Public ALLOW_TOOLBAR_SETTING As Boolean
        Public ALLOW_DOCUMENT_PROTECTION_SETTING As Boolean
        Public ALLOW_PASSWORD_SETTINGS As Boolean
        Public ALLOW_LICENSE_SETTINGS As Boolean
        Public ALLOW_VIDEO_TUTORIALS As Boolean
        Public ALLOW_SAVE_AS_SETTINGS As Boolean
        Public ALLOW_LOAD_SETTINGS_FROM As Boolean

        Public ALLOW_EDIT_BUTTON As Boolean
        Public ALLOW_ADD_NEW_BUTTON As Boolean
        Public ALLOW_DELETE_BUTTON As Boolean
        Public ALLOW_ORDER_BUTTON As Boolean
        Public ALLOW_EDIT_WATERMARK As Boolean
        Public ALLOW_ADD_NEW_WATERMARK As Boolean
        Public ALLOW_DELETE_WATERMARK As Boolean
        Public ALLOW_ORDER_WATERMARK As Boolean
        Public ALLOW_ADVANCED_BUTTON_PASSWORD_SETTINGS As Boolean
        Public ALLOW_ADVANCED_EXTERNAL_BUTTON_SETTINGS As Boolean
        Public ALLOW_ADVANCED_BUTTON_MAKRO_SETTINGS As Boolean
    End Structure
    ''' <summary>
    ''' Filled from the attributes of the SETTINGS element. Overloadxmlsettings applies the
    ''' language, captions and toolbar style from it.
    ''' </summary>
    Public Structure settings_xml
        Public CUSTOMER_HELPFILE As String
        Public CUSTOMER_HELP_Caption As String
        Public SETLANGUAGE As String
        Public BUTTON_STANDARD_CAPTION As String
        Public BUTTON_WATERMARK_CAPTION As String
        Public BUTTON_SETTINGS_CAPTION As String

        ''' <summary>
        ''' Each flag decides whether its matching caption string is applied at all.
        ''' </summary>
        Public BUTTON_STANDARD_Set_Caption As Boolean
        Public BUTTON_WATERMARK_Set_Caption As Boolean
        Public BUTTON_SETTINGS_Set_Caption As Boolean

        ''' <summary>
        ''' Decides whether TOOLBAR_STYLE is applied.
        ''' </summary>
        Public SET_TOOLBAR_STYLE As Boolean
        Public TOOLBAR_STYLE As String

        Public SET_Document_Protect As Boolean
        Public Document_Do_unprotect As Boolean
        Public Document_Do_unprotect_Password As String
        Public Document_Do_Reprotect As Boolean


        Public SET_Show_Settings_Password As Boolean
        Public Show_Settings_UsePassword As Boolean
        Public Show_Settings_Password As String
    End Structure

    Public NotInheritable Class Version1ToVersion2DeserializationBinder
        Inherits SerializationBinder
        Public Overrides Function BindToType(assemblyName As String, _
        typeName As String) As Type
            Dim typeToDeserialize As Type = Nothing

            Dim assem As String = System.Reflection.Assembly.GetExecutingAssembly().FullName

            ' The assembly name is replaced for every type. A type therefore passes only if
            ' Type.GetType finds it under the executing assembly's name; a type from any other
            ' assembly resolves to Nothing and is rejected.
            assemblyName = assem
            ' Types other than Settingsm go through the same SettingsType check as the normal
            ' binder, while Settingsm types skip it.
            If typeName.EndsWith("Settingsm") = False Then
                Return SettingsType(Type.GetType(String.Format("{0}, {1}", typeName, assemblyName)), typeName)
            End If
            ' Any type name ending in "Settingsm", whatever its namespace, becomes
            ' WordPrintButtons.Settingsm; for example "Other.App.Settingsm" maps to
            ' WordPrintButtons.Settingsm.
            typeName = "WordPrintButtons.Settingsm"
            typeToDeserialize = Type.GetType(String.Format("{0}, {1}", typeName, assemblyName))
            Return typeToDeserialize
        End Function
    End Class

    ''' <summary>
    ''' Lets a settings file make only the types that Settingsm holds: the add-in's and DalleRa's
    ''' own, enums, and the System.Drawing values and Font. Any other type stops the load.
    ''' </summary>
    Public NotInheritable Class SettingsDeserializationBinder
        Inherits SerializationBinder
        ''' <summary>
        ''' Keeps the stream's own assembly and type name. Type.GetType returns Nothing when it
        ''' cannot resolve them, and SettingsType then rejects the type.
        ''' </summary>
        Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
            Return SettingsType(Type.GetType(String.Format("{0}, {1}", typeName, assemblyName)), typeName)
        End Function
    End Class

    Private Function SettingsType(ByVal t As Type, ByVal typeName As String) As Type
        ' Worked cases: System.Drawing.Color and Point pass as value types in System.Drawing, and
        ' Font passes by identity. System.Drawing.Bitmap fails as a reference type other than
        ' Font, and a generic type such as List(Of String) fails even from an accepted assembly.
        ' Enums pass from any assembly.
        If t IsNot Nothing AndAlso Not t.IsGenericType AndAlso (t.Assembly Is GetType(Settingsm).Assembly OrElse t.Assembly Is GetType(DalleRa.QualaRio.FluentModule).Assembly OrElse t.IsEnum OrElse (t.Namespace = "System.Drawing" AndAlso (t.IsValueType OrElse t Is GetType(Font)))) Then Return t
        ' The exception leaves BindToType and aborts the whole Deserialize call, so no object from
        ' the stream is returned.
        Throw New SerializationException("Settings file holds a type that settings never hold: " & typeName)
    End Function
End Module
