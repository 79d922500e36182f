Imports System.IO
Imports Xunit
Imports WordPrintButtons
Imports WordPrintButtons.WPBPrintticket

''' <summary>
''' The add-in's core: licence and trial, the XML settings, saving and loading Settingsm, the
''' external buttons, and the print tickets. These tests share the module state of serialize and
''' Registr, so they run in one collection.
''' </summary>
<Collection("WPB module state")>
Public Class CoreTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own temporary folder,
    ''' deleted with its contents in Dispose.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "wpbcore_" & Guid.NewGuid.ToString("N"))

    ''' <summary>
    ''' serialize and Registr keep module-level state across tests, so each test starts from a fresh
    ''' log, fresh XML settings and a new Settingsm.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(dir)
        serialize.mylog = New logvalues
        serialize.UserSettings = New serialize.XMLSettings(True)
        serialize.mysettings = New Settingsm
        ' Dispose sets iniisok back to False.
        Registr.iniisok = True
        Registr.loadfremdapplication = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(dir, True)
        Registr.iniisok = False
    End Sub

    Private Function F(name As String) As String
        Return Path.Combine(dir, name)
    End Function

    ''' <summary>
    ''' Sets only the order number and caption, enough for the binding tests to tell the buttons
    ''' apart and sort them.
    ''' </summary>
    Private Shared Sub Use(b As Settingsm.WPButton, order As Integer, caption As String)
        b.OrderNumber = order
        b.OCaption_Butt = caption
    End Sub

#Region "Licence and trial"
    <Fact>
    Public Sub NewInstall_IsDemoWith30DaysAnd5Buttons()
        ' A fresh Settingsm counts as a new install: a demo with 30 days left and the demo button
        ' limit, stamps allowed, and an install date set within the last five minutes.
        Registr.getregistr()
        Assert.Equal(Registr.usertype.demouser, Registr.actualusertype)
        Assert.Equal(30, serialize.mysettings.mygeneralsett.daysleft)
        Assert.Equal(CShort(Registr.maxbuttonsdemo), Registr.MaxPrintButtons)
        Assert.True(serialize.mysettings.mygeneralsett.Stampallowed)
        Assert.True(serialize.mysettings.installdate > Now.AddMinutes(-5))
    End Sub

    <Fact>
    Public Sub InstallOf40DaysAgo_IsExpiredDemo()
        ' Forty days into a 30-day trial gives daysleft = 30 - 40 = -10. The expired demo keeps
        ' the demo user type but loses stamps and numbering.
        serialize.mysettings.installdate = Today.AddDays(-40)
        Registr.getregistr()
        Assert.Equal(Registr.usertype.demouser, Registr.actualusertype)
        Assert.Equal(-10, serialize.mysettings.mygeneralsett.daysleft)
        Assert.False(serialize.mysettings.mygeneralsett.Stampallowed)
        Assert.False(serialize.mysettings.mygeneralsett.NummerierenErlaubt)
    End Sub

    <Fact>
    Public Sub Free_IsFreeEditionWith3ButtonsAndNoStamps()
        ' The code "Free" selects the free edition, with its own button limit, no stamps and a
        ' nine-character myuniqueId.
        serialize.mysettings.mygeneralsett.myregcodeuniqueId = "Free"
        Registr.getregistr()
        Assert.Equal(Registr.usertype.freehomeuser, Registr.actualusertype)
        Assert.Equal(CShort(Registr.maxbuttonsfreehome), Registr.MaxPrintButtons)
        Assert.False(serialize.mysettings.mygeneralsett.Stampallowed)
        Assert.Equal(9, serialize.mysettings.mygeneralsett.myuniqueId.Length)
    End Sub

    <Fact>
    Public Sub WrongCode_StaysDemo()
        serialize.mysettings.mygeneralsett.myregcodeuniqueId = "64000189 Wrong Code Here"
        ' The licence from the XML settings is emptied, so neither check below has anything that
        ' could raise the user above demo.
        serialize.UserSettings.License = ""
        Registr.getregistr()
        Assert.Equal(Registr.usertype.demouser, Registr.actualusertype)
        Assert.Equal(CShort(Registr.maxbuttonsdemo), Registr.MaxPrintButtons)
        Assert.False(Registr.checkfirmenlizenz(False))
        Assert.False(Registr.checkregcode())
    End Sub
#End Region

#Region "XML settings"
    Private Shared Sub WriteXml(file As String, body As String)
        ' The file is written in ISO-8859-1 to match its declaration, and the body is wrapped in a
        ' <wpb> root element.
        System.IO.File.WriteAllText(file, "<?xml version=""1.0"" encoding=""iso-8859-1""?>" & vbLf & "<wpb>" & body & "</wpb>", System.Text.Encoding.GetEncoding("iso-8859-1"))
    End Sub

    <Fact>
    Public Sub LoadXML_Settings_ReadsRightsCaptionsLanguageAndToolbar_AndLoadingAppliesThem()
        WriteXml(F("team.xml"), "<general LICENSE=""Free"" />" &
                 "<settings SETLANGUAGE=""nl"" BUTTON_WATERMARK_CAPTION=""Watermarks"" BUTTON_WATERMARK_Set_Caption=""true"" " &
                 "BUTTON_SETTINGS_CAPTION=""OFF"" BUTTON_SETTINGS_Set_Caption=""false"" SET_TOOLBAR_STYLE=""true"" TOOLBAR_STYLE=""short"" />" &
                 "<userauthorization ALLOW_EDIT_BUTTON=""false"" ALLOW_DELETE_WATERMARK=""false"" />")
        ' Rights that the file does not name stay True, as ALLOW_ADD_NEW_BUTTON shows.
        serialize.LoadXML_Settings(F("team.xml"))
        Assert.Equal("Free", serialize.UserSettings.License)
        Assert.False(serialize.UserSettings.Userauth.ALLOW_EDIT_BUTTON)
        Assert.False(serialize.UserSettings.Userauth.ALLOW_DELETE_WATERMARK)
        Assert.True(serialize.UserSettings.Userauth.ALLOW_ADD_NEW_BUTTON)

        Dim loaded As Settingsm = Nothing
        ' none.wpb does not exist, yet the loaded settings carry the XML values. SETLANGUAGE nl
        ' gives Dutch. Set_Caption true replaces the stamp caption with "Watermarks", while
        ' Set_Caption false keeps "Settings" despite "OFF". TOOLBAR_STYLE short turns on
        ' UseSmalToolbar.
        serialize.streamfromfile_without_xml_overwrite(F("none.wpb"), loaded)
        Assert.Equal(Settingsm.languages.xdutch, loaded.mygeneralsett.UILanguage)
        Assert.Equal("Watermarks", loaded.Stampbuttonbez)
        Assert.Equal("Settings", loaded.SettingsButtonBez)
        Assert.True(loaded.UseSmalToolbar)
    End Sub

    <Fact>
    Public Sub LoadXML_Settings_FollowsLoadWpbsettFromPath()
        ' The base directory's wpbsett.xml names net.xml through load_wpb_sett_from_path. Called
        ' with "", the loader reads net.xml and leaves wpbsett_last_net_access.xml beside the
        ' local file, and the Finally block removes both files.
        Dim local As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "wpbsett.xml")
        WriteXml(F("net.xml"), "<settings TOOLBAR_STYLE=""long"" />")
        WriteXml(local, "<general load_wpb_sett_from_path=""" & F("net.xml") & """ />")
        Try
            serialize.LoadXML_Settings("")
            Assert.Equal("long", serialize.UserSettings.Settings.TOOLBAR_STYLE)
            Assert.True(System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "wpbsett_last_net_access.xml")))
        Finally
            System.IO.File.Delete(local)
            System.IO.File.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "wpbsett_last_net_access.xml"))
        End Try
    End Sub
#End Region

#Region "Saving and loading"
    ''' <summary>
    ''' The sample covers an enum, a Short tray code, one entry of the option array, a PrintTicket
    ''' and a stamp font and angle, so the round trip checks each kind of member.
    ''' </summary>
    Private Shared Function SampleSettings() As Settingsm
        Dim s As New Settingsm
        With s.WorkButtons(0)
            .OrderNumber = 1
            .OCaption_Butt = "Invoice"
            .PName_Butt = "Office_Laser"
            .PAction = Settingsm.printaktion.Directprint
            .FPTrayCode_Butt = 2
            .DruckOptionen(3) = DalleRa.QualaRio.FluentModule.optionstate.istrue
            .Ticket.PrintTicket = New System.Printing.PrintTicket With {.Duplexing = System.Printing.Duplexing.TwoSidedLongEdge}
        End With
        With s.WorkStamps(0)
            .OrderNumber = 1
            .stampname = "COPY"
            .stampfont = New Font("Arial", 30)
            .stampangel = 45
        End With
        Return s
    End Function

    <Fact>
    Public Sub SavedSettings_LoadWithTheirButtonsAndStamps()
        Assert.True(serialize.streamtofile(F("my.wpb"), SampleSettings(), False))
        Dim loaded As Settingsm = Nothing
        ' The load returns the path it actually read; with no redirection this is the path passed
        ' in.
        Assert.Equal(F("my.wpb"), serialize.Streamfromfile_WithXMLOverwrite(F("my.wpb"), loaded))

        Dim b As Settingsm.WPButton = loaded.WorkButtons(0)
        Assert.Equal("Invoice", b.OCaption_Butt)
        Assert.Equal(Settingsm.printaktion.Directprint, b.PAction)
        Assert.Equal(CShort(2), b.FPTrayCode_Butt)
        Assert.Equal(DalleRa.QualaRio.FluentModule.optionstate.istrue, b.DruckOptionen(3))
        ' Duplexing is nullable, hence .Value.
        Assert.Equal(System.Printing.Duplexing.TwoSidedLongEdge, b.Ticket.PrintTicket.Duplexing.Value)
        Assert.Equal("COPY", loaded.WorkStamps(0).stampname)
        Assert.Equal(30.0F, loaded.WorkStamps(0).stampfont.Size)
        Assert.Equal(45, loaded.WorkStamps(0).stampangel)
        Assert.DoesNotContain("ERROR", serialize.mylog.GetAllMessageAsString)

        ' a file that holds a type the settings never hold makes none of it
        Using fs As New FileStream(F("other.wpb"), FileMode.Create)
            ' The serialized object is of a type that Settingsm never contains. Its OnDeserialized
            ' handler sets Made, so Made staying False shows the loader never built the object,
            ' while the log gains an ERROR entry.
            Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(fs, New NotASetting)
        End Using
        serialize.streamfromfile_without_xml_overwrite(F("other.wpb"), loaded)
        Assert.False(NotASetting.Made)
        Assert.Contains("ERROR", serialize.mylog.GetAllMessageAsString)
    End Sub

    <Serializable()> Private Class NotASetting
        ''' <summary>
        ''' Shared, so it must still be False after the loader has run, because no other code sets
        ''' it.
        ''' </summary>
        Friend Shared Made As Boolean
        <Runtime.Serialization.OnDeserialized()> Private Sub Done(ByVal context As Runtime.Serialization.StreamingContext)
            Made = True
        End Sub
    End Class

    <Fact>
    Public Sub LimitPathAndUseFilename_RedirectTheSettingsFile()
        ' With LIMIT_PATH and USE_FILENAME set, a save to any path goes to
        ' LIMIT_PATH\WordPrintButtons\team.wpb, and a load from any path reads that file and
        ' returns its path. The subfolder is created first.
        serialize.UserSettings.Userauth.LIMIT_PATH = dir
        serialize.UserSettings.Userauth.USE_FILENAME = "team.wpb"
        Directory.CreateDirectory(Path.Combine(dir, "WordPrintButtons"))
        Dim target As String = Path.Combine(dir, "WordPrintButtons", "team.wpb")

        Assert.True(serialize.streamtofile(F("elsewhere.wpb"), SampleSettings(), False))
        Assert.True(System.IO.File.Exists(target))
        Assert.False(System.IO.File.Exists(F("elsewhere.wpb")))

        Dim loaded As Settingsm = Nothing
        Assert.Equal(target, serialize.Streamfromfile_WithXMLOverwrite(F("other.wpb"), loaded))
        Assert.Equal("Invoice", loaded.WorkButtons(0).OCaption_Butt)
    End Sub

#End Region

    <Fact>
    Public Sub Loadandbindexternalbuttons_BindsTheExternalButtonsAfterTheOwnOnes()
        Dim ext As New Settingsm
        ' The external order is the reverse of the slot order: "Team B" has order 2 at index 0,
        ' and "Team A" has order 1 at index 1.
        Use(ext.WorkButtons(0), 2, "Team B")
        Use(ext.WorkButtons(1), 1, "Team A")
        ext.WorkStamps(0).OrderNumber = 1
        ext.WorkStamps(0).stampname = "Team stamp"
        Assert.True(serialize.streamtofile(F("team.wpb"), ext, False))

        ' The own button sits at index 3. After binding it moves to index 0, and the external
        ' buttons follow by order number.
        Use(serialize.mysettings.WorkButtons(3), 1, "Own")
        serialize.UserSettings.ExtButt.PATH = F("team.wpb")
        serialize.UserSettings.ExtButt.CURRENT_NAME = "team"
        serialize.loadandbindexternalbuttons()
        ' A second call must not add the team buttons again; the fourth slot staying "" shows that
        ' they are not duplicated.
        serialize.loadandbindexternalbuttons()

        Dim w() As Settingsm.WPButton = serialize.mysettings.WorkButtons
        Assert.Equal({"Own", "Team A", "Team B", ""}, {w(0).OCaption_Butt, w(1).OCaption_Butt, w(2).OCaption_Butt, w(3).OCaption_Butt})
        Assert.Equal({False, True, True}, {w(0).IsExternalWP, w(1).IsExternalWP, w(2).IsExternalWP})
        Assert.Equal("Team stamp", serialize.mysettings.WorkStamps(0).stampname)
        Assert.True(serialize.mysettings.WorkStamps(0).IsExternalWP)
    End Sub

    <Fact>
    Public Sub Loadandbindexternalbuttons_KeepsTheLinksAmongTheBoundButtonsAndStamps()
        ' Team A points to Team C through PNextButt, which holds Team C's SourceID, and to stamp
        ' index 2 through OStamps_Butt "2,". Own buttons and an own stamp already fill the first
        ' slots, so the bound items move to new indices.
        Dim ext As New Settingsm
        Use(ext.WorkButtons(0), 1, "Team A")
        Use(ext.WorkButtons(2), 2, "Team C")
        ext.WorkButtons(0).PNextButt = ext.WorkButtons(2).SourceID
        ext.WorkButtons(0).OStamps_Butt = "2,"
        ext.WorkStamps(2).OrderNumber = 1
        ext.WorkStamps(2).stampname = "Team stamp"
        Assert.True(serialize.streamtofile(F("team.wpb"), ext, False))

        Use(serialize.mysettings.WorkButtons(0), 1, "Own 1")
        Use(serialize.mysettings.WorkButtons(1), 2, "Own 2")
        serialize.mysettings.WorkStamps(0).OrderNumber = 1
        serialize.UserSettings.ExtButt.PATH = F("team.wpb")
        serialize.UserSettings.ExtButt.CURRENT_NAME = "team"
        serialize.loadandbindexternalbuttons()

        Dim w As Settingsm = serialize.mysettings
        Dim a As Settingsm.WPButton = w.WorkButtons.First(Function(b) b.OCaption_Butt = "Team A")
        ' The next button is found by SourceID rather than by index, and the stamp index taken
        ' from OStamps_Butt must lead to "Team stamp" at its new place.
        Assert.Equal("Team C", w.WorkButtons.First(Function(b) b.SourceID = a.PNextButt).OCaption_Butt)
        Assert.Equal("Team stamp", w.WorkStamps(CInt(Split(a.OStamps_Butt, ",")(0))).stampname)
    End Sub

    <Fact>
    Public Sub Creatstamp_DrawsTextAndFrameTurnedByTheAngle()
        Dim st As New Settingsm.WPStamp(1)
        st.stamptext = "PAID"
        Dim flat As Image = serialize.mysettings.creatstamp(st, False, False)
        st.stampangel = 90
        Dim turned As Bitmap = CType(serialize.mysettings.creatstamp(st, True, True), Bitmap)
        ' The flat stamp is wider than tall, so turning it by 90 degrees makes the turned height
        ' equal the flat width, within one pixel for rounding.
        Assert.True(flat.Width > flat.Height)
        Assert.InRange(turned.Height, flat.Width - 1, flat.Width + 1)
        ' At least one pixel in the top quarter of the middle column must be pure red, showing
        ' that something is drawn there after the turn.
        Assert.Contains(Enumerable.Range(0, turned.Height \ 4), Function(y) turned.GetPixel(turned.Width \ 2, y).ToArgb = Color.Red.ToArgb)
        ' After these calls the stamp picture exists as a file at getstamppath, which the test
        ' removes.
        Assert.True(System.IO.File.Exists(serialize.mysettings.getstamppath(st)))
        System.IO.File.Delete(serialize.mysettings.getstamppath(st))
    End Sub

#Region "Print tickets"
    <Fact>
    Public Sub MyTicket_LoadticketReadsTheStoredTickets_AndCloneCopiesThem()
        ' TicketName and _actual_TicketXML are parallel arrays, and loadticket builds each
        ' PrintTickets entry from the stored XML. A slot without XML, such as 4, stays Nothing.
        Dim t As New MyTicket
        Dim pt As New System.Printing.PrintTicket With {.OutputColor = System.Printing.OutputColor.Monochrome}
        t.TicketName(3) = "Office_Laser"
        t._actual_TicketXML(3) = New StreamReader(pt.GetXmlStream).ReadToEnd
        t.loadticket()
        Assert.Equal(System.Printing.OutputColor.Monochrome, t.PrintTickets(3).OutputColor.Value)
        Assert.Null(t.PrintTickets(4))

        ' Clone copies the name array, so renaming the clone's slot leaves the original unchanged,
        ' but both objects hold the same PrintTicket instance.
        Dim c As MyTicket = CType(t.Clone, MyTicket)
        c.TicketName(3) = "Label_Printer"
        Assert.Equal("Office_Laser", t.TicketName(3))
        Assert.Same(t.PrintTickets(3), c.PrintTickets(3))
    End Sub

    <Fact>
    Public Sub MyTicket_LoadticketLogsAnUnreadableTicket()
        Dim t As New MyTicket
        t.TicketName(2) = "Office_Laser"
        ' XML that cannot be read leaves the slot Nothing and writes an "ERROR LoadTicket:" line
        ' to the log instead of throwing.
        t._actual_TicketXML(2) = "no ticket"
        t.loadticket()
        Assert.Null(t.PrintTickets(2))
        Assert.Contains("ERROR LoadTicket:", serialize.mylog.GetAllMessageAsString)
    End Sub
#End Region

End Class
