Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddinModule))
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.AdxCommandBar1 = New AddinExpress.MSO.ADXCommandBar(Me.components)
        Me.AdxCommandBarButton19 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarPopup1 = New AddinExpress.MSO.ADXCommandBarPopup(Me.components)
        Me.AdxCommandBarButton28 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton29 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton30 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton31 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton32 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton33 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton34 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton35 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton36 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton37 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton38 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton39 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton40 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton41 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton42 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton43 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton44 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton45 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton46 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton47 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton48 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton49 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton50 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton51 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton1 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton2 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton3 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton4 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton5 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton6 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton7 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton8 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton9 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton10 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton11 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton12 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton13 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton14 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton15 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton16 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton20 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton21 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton22 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton23 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton24 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton25 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton26 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton27 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton18 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.AdxCommandBarButton17 = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.ZenviLioWPButton = New AddinExpress.MSO.ADXRibbonTab(Me.components)
        Me.AdxRibbonGroup2 = New AddinExpress.MSO.ADXRibbonGroup(Me.components)
        Me.AdxRibbonButton19 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonGroup1 = New AddinExpress.MSO.ADXRibbonGroup(Me.components)
        Me.AdxRibbonGallery1 = New AddinExpress.MSO.ADXRibbonGallery(Me.components)
        Me.AdxRibbonItem1 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem2 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem3 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem4 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem5 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem6 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem7 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem8 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem9 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem10 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem11 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem12 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem13 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem14 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem15 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem16 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem17 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem18 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem19 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem20 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem21 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem22 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem23 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonItem24 = New AddinExpress.MSO.ADXRibbonItem(Me.components)
        Me.AdxRibbonButton1 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton2 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton3 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton4 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton5 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton6 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton7 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton8 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton9 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton10 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton11 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton12 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton13 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton14 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton15 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton16 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton20 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton21 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton22 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton23 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton24 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton25 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton26 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton27 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonSeparator2 = New AddinExpress.MSO.ADXRibbonSeparator(Me.components)
        Me.AdxRibbonButton17 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.AdxRibbonButton18 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.AdxWordAppEvents1 = New AddinExpress.MSO.ADXWordAppEvents(Me.components)
        Me.AdxRibbonGroup3 = New AddinExpress.MSO.ADXRibbonGroup(Me.components)
        Me.AdxRibbonButton28 = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "00_einst.bmp")
        Me.ImageList2.Images.SetKeyName(1, "00_reserve1.bmp")
        Me.ImageList2.Images.SetKeyName(2, "00_reserve2.bmp")
        Me.ImageList2.Images.SetKeyName(3, "00_reserve3.bmp")
        Me.ImageList2.Images.SetKeyName(4, "00_reserve4.bmp")
        Me.ImageList2.Images.SetKeyName(5, "00_reserve5.bmp")
        Me.ImageList2.Images.SetKeyName(6, "00_reserve6.bmp")
        Me.ImageList2.Images.SetKeyName(7, "00_reserve7.bmp")
        Me.ImageList2.Images.SetKeyName(8, "00_stamp.bmp")
        Me.ImageList2.Images.SetKeyName(9, "00_sysprint.bmp")
        Me.ImageList2.Images.SetKeyName(10, "1_170.bmp")
        Me.ImageList2.Images.SetKeyName(11, "3_4_64.bmp")
        Me.ImageList2.Images.SetKeyName(12, "4_140.bmp")
        Me.ImageList2.Images.SetKeyName(13, "5_141.bmp")
        Me.ImageList2.Images.SetKeyName(14, "6_168.bmp")
        Me.ImageList2.Images.SetKeyName(15, "7_169.bmp")
        Me.ImageList2.Images.SetKeyName(16, "8_252.bmp")
        Me.ImageList2.Images.SetKeyName(17, "9_272.bmp")
        Me.ImageList2.Images.SetKeyName(18, "10_311.bmp")
        Me.ImageList2.Images.SetKeyName(19, "11_network printer.bmp")
        Me.ImageList2.Images.SetKeyName(20, "12_print to disk.bmp")
        Me.ImageList2.Images.SetKeyName(21, "13_printer.bmp")
        Me.ImageList2.Images.SetKeyName(22, "14_17.bmp")
        Me.ImageList2.Images.SetKeyName(23, "15_61.bmp")
        Me.ImageList2.Images.SetKeyName(24, "16_62.bmp")
        Me.ImageList2.Images.SetKeyName(25, "17_82.bmp")
        Me.ImageList2.Images.SetKeyName(26, "18_83.bmp")
        Me.ImageList2.Images.SetKeyName(27, "19_84.bmp")
        Me.ImageList2.Images.SetKeyName(28, "20_eject media.bmp")
        Me.ImageList2.Images.SetKeyName(29, "24_4.bmp")
        Me.ImageList2.Images.SetKeyName(30, "25_5.bmp")
        Me.ImageList2.Images.SetKeyName(31, "27_7.bmp")
        Me.ImageList2.Images.SetKeyName(32, "28_22.bmp")
        Me.ImageList2.Images.SetKeyName(33, "29_71.bmp")
        Me.ImageList2.Images.SetKeyName(34, "30_70.bmp")
        Me.ImageList2.Images.SetKeyName(35, "32_SIGNL.bmp")
        Me.ImageList2.Images.SetKeyName(36, "33_RESENDL.bmp")
        Me.ImageList2.Images.SetKeyName(37, "34_REMOTEL.bmp")
        Me.ImageList2.Images.SetKeyName(38, "35_mail.bmp")
        Me.ImageList2.Images.SetKeyName(39, "36_open mail.bmp")
        Me.ImageList2.Images.SetKeyName(40, "37_send receive.bmp")
        Me.ImageList2.Images.SetKeyName(41, "40_world doc.bmp")
        Me.ImageList2.Images.SetKeyName(42, "41_ACTIVITL.bmp")
        Me.ImageList2.Images.SetKeyName(43, "42_pdf.bmp")
        Me.ImageList2.Images.SetKeyName(44, "43_pdf.bmp")
        Me.ImageList2.Images.SetKeyName(45, "44_pdf.bmp")
        Me.ImageList2.Images.SetKeyName(46, "45_save1.bmp")
        Me.ImageList2.Images.SetKeyName(47, "46_save3.bmp")
        Me.ImageList2.Images.SetKeyName(48, "47_save4.bmp")
        Me.ImageList2.Images.SetKeyName(49, "48_save5.bmp")
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "00_einst.ico")
        Me.ImageList3.Images.SetKeyName(1, "00_reserve1.ico")
        Me.ImageList3.Images.SetKeyName(2, "00_reserve2.ico")
        Me.ImageList3.Images.SetKeyName(3, "00_reserve3.ico")
        Me.ImageList3.Images.SetKeyName(4, "00_reserve5.ico")
        Me.ImageList3.Images.SetKeyName(5, "Printer-Add.ico")
        Me.ImageList3.Images.SetKeyName(6, "Printer-Cancel.ico")
        Me.ImageList3.Images.SetKeyName(7, "00_reserve6.ico")
        Me.ImageList3.Images.SetKeyName(8, "00_stamp.ico")
        Me.ImageList3.Images.SetKeyName(9, "00_sysprint.ico")
        Me.ImageList3.Images.SetKeyName(10, "1_170.ico")
        Me.ImageList3.Images.SetKeyName(11, "3_4_64.ico")
        Me.ImageList3.Images.SetKeyName(12, "4_140.ico")
        Me.ImageList3.Images.SetKeyName(13, "5_141.ico")
        Me.ImageList3.Images.SetKeyName(14, "6_168.ico")
        Me.ImageList3.Images.SetKeyName(15, "7_169.ico")
        Me.ImageList3.Images.SetKeyName(16, "8_252.ico")
        Me.ImageList3.Images.SetKeyName(17, "9_272.ico")
        Me.ImageList3.Images.SetKeyName(18, "10_311.ico")
        Me.ImageList3.Images.SetKeyName(19, "11_network printer.ico")
        Me.ImageList3.Images.SetKeyName(20, "12_print to disk.ico")
        Me.ImageList3.Images.SetKeyName(21, "13_printer.ico")
        Me.ImageList3.Images.SetKeyName(22, "14_17.ico")
        Me.ImageList3.Images.SetKeyName(23, "15_61.ico")
        Me.ImageList3.Images.SetKeyName(24, "16_62.ico")
        Me.ImageList3.Images.SetKeyName(25, "17_82.ico")
        Me.ImageList3.Images.SetKeyName(26, "18_83.ico")
        Me.ImageList3.Images.SetKeyName(27, "19_84.ico")
        Me.ImageList3.Images.SetKeyName(28, "20_eject media.ico")
        Me.ImageList3.Images.SetKeyName(29, "24_4.ico")
        Me.ImageList3.Images.SetKeyName(30, "25_5.ico")
        Me.ImageList3.Images.SetKeyName(31, "27_7.ico")
        Me.ImageList3.Images.SetKeyName(32, "28_22.ico")
        Me.ImageList3.Images.SetKeyName(33, "29_71.ico")
        Me.ImageList3.Images.SetKeyName(34, "30_70.ico")
        Me.ImageList3.Images.SetKeyName(35, "32_SIGNL.ICO")
        Me.ImageList3.Images.SetKeyName(36, "33_RESENDL.ICO")
        Me.ImageList3.Images.SetKeyName(37, "34_REMOTEL.ICO")
        Me.ImageList3.Images.SetKeyName(38, "35_mail.ico")
        Me.ImageList3.Images.SetKeyName(39, "36_open mail.ico")
        Me.ImageList3.Images.SetKeyName(40, "37_send receive.ico")
        Me.ImageList3.Images.SetKeyName(41, "40_world doc.ico")
        Me.ImageList3.Images.SetKeyName(42, "41_ACTIVITL.ICO")
        Me.ImageList3.Images.SetKeyName(43, "42_pdf.gif")
        Me.ImageList3.Images.SetKeyName(44, "43_pdf.gif")
        Me.ImageList3.Images.SetKeyName(45, "44_pdf.png")
        Me.ImageList3.Images.SetKeyName(46, "45_save1.jpg")
        Me.ImageList3.Images.SetKeyName(47, "46_save3.jpg")
        Me.ImageList3.Images.SetKeyName(48, "47_save4.jpg")
        Me.ImageList3.Images.SetKeyName(49, "48_save5.jpg")
        '
        'AdxCommandBar1
        '
        Me.AdxCommandBar1.CommandBarName = "ZenviLioPrintButtons"
        Me.AdxCommandBar1.CommandBarTag = "f163aa0c-0104-4bee-8f32-0ba984db8d2c"
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton19)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarPopup1)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton1)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton2)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton3)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton4)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton5)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton6)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton7)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton8)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton9)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton10)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton11)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton12)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton13)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton14)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton15)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton16)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton20)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton21)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton22)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton23)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton24)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton25)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton26)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton27)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton18)
        Me.AdxCommandBar1.Controls.Add(Me.AdxCommandBarButton17)
        Me.AdxCommandBar1.Protection = AddinExpress.MSO.ADXMsoBarProtection.msoBarNoCustomize
        Me.AdxCommandBar1.SupportedApps = CType(0, AddinExpress.MSO.ADXOfficeHostApp)
        Me.AdxCommandBar1.UpdateCounter = 74
        '
        'AdxCommandBarButton19
        '
        Me.AdxCommandBarButton19.Caption = "Word Dialog"
        Me.AdxCommandBarButton19.ControlTag = "b64e51e3-f22d-455c-a59d-2009569751e7"
        Me.AdxCommandBarButton19.Image = 9
        Me.AdxCommandBarButton19.ImageList = Me.ImageList2
        Me.AdxCommandBarButton19.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton19.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton19.Tag = "0"
        Me.AdxCommandBarButton19.UpdateCounter = 88
        '
        'AdxCommandBarPopup1
        '
        Me.AdxCommandBarPopup1.Caption = "Print"
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton28)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton29)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton30)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton31)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton32)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton33)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton34)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton35)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton36)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton37)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton38)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton39)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton40)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton41)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton42)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton43)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton44)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton45)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton46)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton47)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton48)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton49)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton50)
        Me.AdxCommandBarPopup1.Controls.Add(Me.AdxCommandBarButton51)
        Me.AdxCommandBarPopup1.ControlTag = "4c70b992-9191-44f7-88c3-e772f899ecc0"
        Me.AdxCommandBarPopup1.Tag = "99"
        Me.AdxCommandBarPopup1.UpdateCounter = 4
        '
        'AdxCommandBarButton28
        '
        Me.AdxCommandBarButton28.Caption = "1"
        Me.AdxCommandBarButton28.ControlTag = "437a92e3-8b46-4e3d-8be7-eef07457b680"
        Me.AdxCommandBarButton28.Image = 10
        Me.AdxCommandBarButton28.ImageList = Me.ImageList2
        Me.AdxCommandBarButton28.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton28.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton28.Tag = "1"
        Me.AdxCommandBarButton28.UpdateCounter = 22
        Me.AdxCommandBarButton28.Visible = False
        '
        'AdxCommandBarButton29
        '
        Me.AdxCommandBarButton29.Caption = "2"
        Me.AdxCommandBarButton29.ControlTag = "69f435d5-7707-4df5-b42d-def710d98dfe"
        Me.AdxCommandBarButton29.Image = 10
        Me.AdxCommandBarButton29.ImageList = Me.ImageList2
        Me.AdxCommandBarButton29.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton29.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton29.Tag = "2"
        Me.AdxCommandBarButton29.UpdateCounter = 15
        Me.AdxCommandBarButton29.Visible = False
        '
        'AdxCommandBarButton30
        '
        Me.AdxCommandBarButton30.Caption = "3"
        Me.AdxCommandBarButton30.ControlTag = "a79bd60f-7384-4aa3-b5cc-9f777edf3103"
        Me.AdxCommandBarButton30.Image = 10
        Me.AdxCommandBarButton30.ImageList = Me.ImageList2
        Me.AdxCommandBarButton30.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton30.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton30.Tag = "3"
        Me.AdxCommandBarButton30.UpdateCounter = 13
        Me.AdxCommandBarButton30.Visible = False
        '
        'AdxCommandBarButton31
        '
        Me.AdxCommandBarButton31.Caption = "4"
        Me.AdxCommandBarButton31.ControlTag = "c5164e8b-e855-4006-989e-0a7299c4dc46"
        Me.AdxCommandBarButton31.Image = 10
        Me.AdxCommandBarButton31.ImageList = Me.ImageList2
        Me.AdxCommandBarButton31.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton31.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton31.Tag = "4"
        Me.AdxCommandBarButton31.UpdateCounter = 11
        Me.AdxCommandBarButton31.Visible = False
        '
        'AdxCommandBarButton32
        '
        Me.AdxCommandBarButton32.Caption = "5"
        Me.AdxCommandBarButton32.ControlTag = "13c4e62c-f109-4e22-80bd-9c24e519ccc6"
        Me.AdxCommandBarButton32.Image = 10
        Me.AdxCommandBarButton32.ImageList = Me.ImageList2
        Me.AdxCommandBarButton32.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton32.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton32.Tag = "5"
        Me.AdxCommandBarButton32.UpdateCounter = 11
        Me.AdxCommandBarButton32.Visible = False
        '
        'AdxCommandBarButton33
        '
        Me.AdxCommandBarButton33.Caption = "6"
        Me.AdxCommandBarButton33.ControlTag = "eaf41161-7a4e-4b77-8f2f-5bbf2c5bb234"
        Me.AdxCommandBarButton33.Image = 10
        Me.AdxCommandBarButton33.ImageList = Me.ImageList2
        Me.AdxCommandBarButton33.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton33.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton33.Tag = "6"
        Me.AdxCommandBarButton33.UpdateCounter = 10
        Me.AdxCommandBarButton33.Visible = False
        '
        'AdxCommandBarButton34
        '
        Me.AdxCommandBarButton34.Caption = "7"
        Me.AdxCommandBarButton34.ControlTag = "a79fc2f5-bdc2-45ff-91e1-9be5f1fa4765"
        Me.AdxCommandBarButton34.Image = 10
        Me.AdxCommandBarButton34.ImageList = Me.ImageList2
        Me.AdxCommandBarButton34.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton34.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton34.Tag = "7"
        Me.AdxCommandBarButton34.UpdateCounter = 10
        Me.AdxCommandBarButton34.Visible = False
        '
        'AdxCommandBarButton35
        '
        Me.AdxCommandBarButton35.Caption = "8"
        Me.AdxCommandBarButton35.ControlTag = "2103a672-6976-4946-afbf-fa955723ea10"
        Me.AdxCommandBarButton35.Image = 10
        Me.AdxCommandBarButton35.ImageList = Me.ImageList2
        Me.AdxCommandBarButton35.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton35.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton35.Tag = "8"
        Me.AdxCommandBarButton35.UpdateCounter = 10
        Me.AdxCommandBarButton35.Visible = False
        '
        'AdxCommandBarButton36
        '
        Me.AdxCommandBarButton36.Caption = "9"
        Me.AdxCommandBarButton36.ControlTag = "ada45372-6d82-4a46-9b0a-0268996b4cb8"
        Me.AdxCommandBarButton36.Image = 10
        Me.AdxCommandBarButton36.ImageList = Me.ImageList2
        Me.AdxCommandBarButton36.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton36.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton36.Tag = "9"
        Me.AdxCommandBarButton36.UpdateCounter = 10
        Me.AdxCommandBarButton36.Visible = False
        '
        'AdxCommandBarButton37
        '
        Me.AdxCommandBarButton37.Caption = "10"
        Me.AdxCommandBarButton37.ControlTag = "e77de113-5d6e-4ade-a845-1f091f278510"
        Me.AdxCommandBarButton37.Image = 10
        Me.AdxCommandBarButton37.ImageList = Me.ImageList2
        Me.AdxCommandBarButton37.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton37.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton37.Tag = "10"
        Me.AdxCommandBarButton37.UpdateCounter = 10
        Me.AdxCommandBarButton37.Visible = False
        '
        'AdxCommandBarButton38
        '
        Me.AdxCommandBarButton38.Caption = "11"
        Me.AdxCommandBarButton38.ControlTag = "cdf0c1c6-69eb-49bf-ab1c-547f40d1c77f"
        Me.AdxCommandBarButton38.Image = 10
        Me.AdxCommandBarButton38.ImageList = Me.ImageList2
        Me.AdxCommandBarButton38.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton38.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton38.Tag = "11"
        Me.AdxCommandBarButton38.UpdateCounter = 10
        Me.AdxCommandBarButton38.Visible = False
        '
        'AdxCommandBarButton39
        '
        Me.AdxCommandBarButton39.Caption = "12"
        Me.AdxCommandBarButton39.ControlTag = "555022c2-8435-43b0-a3ae-bce2b1f3f0e2"
        Me.AdxCommandBarButton39.Image = 10
        Me.AdxCommandBarButton39.ImageList = Me.ImageList2
        Me.AdxCommandBarButton39.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton39.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton39.Tag = "12"
        Me.AdxCommandBarButton39.UpdateCounter = 10
        Me.AdxCommandBarButton39.Visible = False
        '
        'AdxCommandBarButton40
        '
        Me.AdxCommandBarButton40.Caption = "13"
        Me.AdxCommandBarButton40.ControlTag = "531e7816-f2eb-4b64-9ec7-e329c7809556"
        Me.AdxCommandBarButton40.Image = 10
        Me.AdxCommandBarButton40.ImageList = Me.ImageList2
        Me.AdxCommandBarButton40.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton40.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton40.Tag = "13"
        Me.AdxCommandBarButton40.UpdateCounter = 9
        Me.AdxCommandBarButton40.Visible = False
        '
        'AdxCommandBarButton41
        '
        Me.AdxCommandBarButton41.Caption = "14"
        Me.AdxCommandBarButton41.ControlTag = "86f9ea6b-d407-454d-8859-fd557c905373"
        Me.AdxCommandBarButton41.Image = 10
        Me.AdxCommandBarButton41.ImageList = Me.ImageList2
        Me.AdxCommandBarButton41.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton41.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton41.Tag = "14"
        Me.AdxCommandBarButton41.UpdateCounter = 8
        Me.AdxCommandBarButton41.Visible = False
        '
        'AdxCommandBarButton42
        '
        Me.AdxCommandBarButton42.Caption = "15"
        Me.AdxCommandBarButton42.ControlTag = "f9a5f5b1-11c9-44b1-8afd-35d53eb8468f"
        Me.AdxCommandBarButton42.Image = 10
        Me.AdxCommandBarButton42.ImageList = Me.ImageList2
        Me.AdxCommandBarButton42.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton42.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton42.Tag = "15"
        Me.AdxCommandBarButton42.UpdateCounter = 8
        Me.AdxCommandBarButton42.Visible = False
        '
        'AdxCommandBarButton43
        '
        Me.AdxCommandBarButton43.Caption = "16"
        Me.AdxCommandBarButton43.ControlTag = "2e649dad-0686-45fe-a93a-66f5f569cdf8"
        Me.AdxCommandBarButton43.Image = 10
        Me.AdxCommandBarButton43.ImageList = Me.ImageList2
        Me.AdxCommandBarButton43.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton43.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton43.Tag = "16"
        Me.AdxCommandBarButton43.UpdateCounter = 8
        Me.AdxCommandBarButton43.Visible = False
        '
        'AdxCommandBarButton44
        '
        Me.AdxCommandBarButton44.Caption = "17"
        Me.AdxCommandBarButton44.ControlTag = "bfb1c92c-3e73-40c6-afe7-e11b4be0e679"
        Me.AdxCommandBarButton44.Image = 10
        Me.AdxCommandBarButton44.ImageList = Me.ImageList2
        Me.AdxCommandBarButton44.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton44.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton44.Tag = "17"
        Me.AdxCommandBarButton44.UpdateCounter = 8
        Me.AdxCommandBarButton44.Visible = False
        '
        'AdxCommandBarButton45
        '
        Me.AdxCommandBarButton45.Caption = "18"
        Me.AdxCommandBarButton45.ControlTag = "bab46eb8-8b12-4eb3-b497-aaeb8995608f"
        Me.AdxCommandBarButton45.Image = 10
        Me.AdxCommandBarButton45.ImageList = Me.ImageList2
        Me.AdxCommandBarButton45.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton45.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton45.Tag = "18"
        Me.AdxCommandBarButton45.UpdateCounter = 8
        Me.AdxCommandBarButton45.Visible = False
        '
        'AdxCommandBarButton46
        '
        Me.AdxCommandBarButton46.Caption = "19"
        Me.AdxCommandBarButton46.ControlTag = "0c21577a-0082-4100-aa49-0aa050a8d34d"
        Me.AdxCommandBarButton46.Image = 10
        Me.AdxCommandBarButton46.ImageList = Me.ImageList2
        Me.AdxCommandBarButton46.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton46.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton46.Tag = "19"
        Me.AdxCommandBarButton46.UpdateCounter = 8
        Me.AdxCommandBarButton46.Visible = False
        '
        'AdxCommandBarButton47
        '
        Me.AdxCommandBarButton47.Caption = "20"
        Me.AdxCommandBarButton47.ControlTag = "1e5962b3-6c01-4220-9b36-8eaad9d35fd3"
        Me.AdxCommandBarButton47.Image = 10
        Me.AdxCommandBarButton47.ImageList = Me.ImageList2
        Me.AdxCommandBarButton47.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton47.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton47.Tag = "20"
        Me.AdxCommandBarButton47.UpdateCounter = 9
        Me.AdxCommandBarButton47.Visible = False
        '
        'AdxCommandBarButton48
        '
        Me.AdxCommandBarButton48.Caption = "21"
        Me.AdxCommandBarButton48.ControlTag = "a1cf3a99-9763-4fb3-bb0f-11fc79a21f07"
        Me.AdxCommandBarButton48.Image = 10
        Me.AdxCommandBarButton48.ImageList = Me.ImageList2
        Me.AdxCommandBarButton48.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton48.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton48.Tag = "21"
        Me.AdxCommandBarButton48.UpdateCounter = 8
        Me.AdxCommandBarButton48.Visible = False
        '
        'AdxCommandBarButton49
        '
        Me.AdxCommandBarButton49.Caption = "22"
        Me.AdxCommandBarButton49.ControlTag = "fe11cc47-366a-4f74-8140-78f7602859b1"
        Me.AdxCommandBarButton49.Image = 10
        Me.AdxCommandBarButton49.ImageList = Me.ImageList2
        Me.AdxCommandBarButton49.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton49.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton49.Tag = "22"
        Me.AdxCommandBarButton49.UpdateCounter = 8
        Me.AdxCommandBarButton49.Visible = False
        '
        'AdxCommandBarButton50
        '
        Me.AdxCommandBarButton50.Caption = "23"
        Me.AdxCommandBarButton50.ControlTag = "91b144e0-dd52-4681-8b85-c283fef9a7f2"
        Me.AdxCommandBarButton50.Image = 10
        Me.AdxCommandBarButton50.ImageList = Me.ImageList2
        Me.AdxCommandBarButton50.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton50.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton50.Tag = "23"
        Me.AdxCommandBarButton50.UpdateCounter = 10
        Me.AdxCommandBarButton50.Visible = False
        '
        'AdxCommandBarButton51
        '
        Me.AdxCommandBarButton51.Caption = "24"
        Me.AdxCommandBarButton51.ControlTag = "aab8ec4e-bcf4-4693-b8f0-9280fdafc902"
        Me.AdxCommandBarButton51.Image = 10
        Me.AdxCommandBarButton51.ImageList = Me.ImageList2
        Me.AdxCommandBarButton51.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton51.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.AdxCommandBarButton51.Tag = "24"
        Me.AdxCommandBarButton51.UpdateCounter = 8
        Me.AdxCommandBarButton51.Visible = False
        '
        'AdxCommandBarButton1
        '
        Me.AdxCommandBarButton1.Caption = "1"
        Me.AdxCommandBarButton1.ControlTag = "12fc3925-8cfa-4624-8047-02e3430931eb"
        Me.AdxCommandBarButton1.DescriptionText = "description"
        Me.AdxCommandBarButton1.Image = 10
        Me.AdxCommandBarButton1.ImageList = Me.ImageList2
        Me.AdxCommandBarButton1.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton1.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton1.Tag = "1"
        Me.AdxCommandBarButton1.UpdateCounter = 45
        '
        'AdxCommandBarButton2
        '
        Me.AdxCommandBarButton2.Caption = "2"
        Me.AdxCommandBarButton2.ControlTag = "7fcef113-b2f0-4470-9df0-b8a3cf28b2e4"
        Me.AdxCommandBarButton2.Image = 10
        Me.AdxCommandBarButton2.ImageList = Me.ImageList2
        Me.AdxCommandBarButton2.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton2.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton2.Tag = "2"
        Me.AdxCommandBarButton2.UpdateCounter = 38
        '
        'AdxCommandBarButton3
        '
        Me.AdxCommandBarButton3.Caption = "3"
        Me.AdxCommandBarButton3.ControlTag = "ed4a5d33-50b1-4a9d-a00e-1d3cb7df3204"
        Me.AdxCommandBarButton3.Image = 10
        Me.AdxCommandBarButton3.ImageList = Me.ImageList2
        Me.AdxCommandBarButton3.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton3.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton3.Tag = "3"
        Me.AdxCommandBarButton3.UpdateCounter = 36
        '
        'AdxCommandBarButton4
        '
        Me.AdxCommandBarButton4.Caption = "4"
        Me.AdxCommandBarButton4.ControlTag = "7d7c78e7-e212-4310-877f-c3c85c827fe7"
        Me.AdxCommandBarButton4.Image = 10
        Me.AdxCommandBarButton4.ImageList = Me.ImageList2
        Me.AdxCommandBarButton4.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton4.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton4.Tag = "4"
        Me.AdxCommandBarButton4.UpdateCounter = 40
        '
        'AdxCommandBarButton5
        '
        Me.AdxCommandBarButton5.Caption = "5"
        Me.AdxCommandBarButton5.ControlTag = "5becb4c4-eae0-4a73-98b9-6c4ccd75875c"
        Me.AdxCommandBarButton5.Image = 10
        Me.AdxCommandBarButton5.ImageList = Me.ImageList2
        Me.AdxCommandBarButton5.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton5.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton5.Tag = "5"
        Me.AdxCommandBarButton5.UpdateCounter = 36
        '
        'AdxCommandBarButton6
        '
        Me.AdxCommandBarButton6.Caption = "6"
        Me.AdxCommandBarButton6.ControlTag = "f74531ed-1e1e-4a2c-baab-4c538bfbd3ab"
        Me.AdxCommandBarButton6.Image = 10
        Me.AdxCommandBarButton6.ImageList = Me.ImageList2
        Me.AdxCommandBarButton6.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton6.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton6.Tag = "6"
        Me.AdxCommandBarButton6.UpdateCounter = 37
        '
        'AdxCommandBarButton7
        '
        Me.AdxCommandBarButton7.Caption = "7"
        Me.AdxCommandBarButton7.ControlTag = "507e5fad-8dc5-4bd2-b64b-f585e4fee0da"
        Me.AdxCommandBarButton7.Image = 10
        Me.AdxCommandBarButton7.ImageList = Me.ImageList2
        Me.AdxCommandBarButton7.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton7.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton7.Tag = "7"
        Me.AdxCommandBarButton7.UpdateCounter = 36
        '
        'AdxCommandBarButton8
        '
        Me.AdxCommandBarButton8.Caption = "8"
        Me.AdxCommandBarButton8.ControlTag = "16ba70b1-b469-45bf-9629-626da043fbf6"
        Me.AdxCommandBarButton8.Image = 10
        Me.AdxCommandBarButton8.ImageList = Me.ImageList2
        Me.AdxCommandBarButton8.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton8.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton8.Tag = "8"
        Me.AdxCommandBarButton8.UpdateCounter = 36
        '
        'AdxCommandBarButton9
        '
        Me.AdxCommandBarButton9.Caption = "9"
        Me.AdxCommandBarButton9.ControlTag = "1d4264f4-451c-4603-9bbf-1fcb81be92fb"
        Me.AdxCommandBarButton9.Image = 10
        Me.AdxCommandBarButton9.ImageList = Me.ImageList2
        Me.AdxCommandBarButton9.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton9.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton9.Tag = "9"
        Me.AdxCommandBarButton9.UpdateCounter = 36
        '
        'AdxCommandBarButton10
        '
        Me.AdxCommandBarButton10.Caption = "10"
        Me.AdxCommandBarButton10.ControlTag = "b83fca24-5b98-44fd-866a-a95067270e9f"
        Me.AdxCommandBarButton10.Image = 10
        Me.AdxCommandBarButton10.ImageList = Me.ImageList2
        Me.AdxCommandBarButton10.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton10.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton10.Tag = "10"
        Me.AdxCommandBarButton10.UpdateCounter = 36
        '
        'AdxCommandBarButton11
        '
        Me.AdxCommandBarButton11.Caption = "11"
        Me.AdxCommandBarButton11.ControlTag = "5215fad1-a4de-442d-93bc-205fbd473212"
        Me.AdxCommandBarButton11.Image = 10
        Me.AdxCommandBarButton11.ImageList = Me.ImageList2
        Me.AdxCommandBarButton11.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton11.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton11.Tag = "11"
        Me.AdxCommandBarButton11.UpdateCounter = 36
        '
        'AdxCommandBarButton12
        '
        Me.AdxCommandBarButton12.Caption = "12"
        Me.AdxCommandBarButton12.ControlTag = "4b265ff6-a303-4f68-961c-5d8734fe76fd"
        Me.AdxCommandBarButton12.Image = 10
        Me.AdxCommandBarButton12.ImageList = Me.ImageList2
        Me.AdxCommandBarButton12.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton12.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton12.Tag = "12"
        Me.AdxCommandBarButton12.UpdateCounter = 36
        '
        'AdxCommandBarButton13
        '
        Me.AdxCommandBarButton13.Caption = "13"
        Me.AdxCommandBarButton13.ControlTag = "97de89c9-57a2-42f2-9fcf-2f46f79a2e33"
        Me.AdxCommandBarButton13.Image = 10
        Me.AdxCommandBarButton13.ImageList = Me.ImageList2
        Me.AdxCommandBarButton13.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton13.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton13.Tag = "13"
        Me.AdxCommandBarButton13.UpdateCounter = 36
        '
        'AdxCommandBarButton14
        '
        Me.AdxCommandBarButton14.Caption = "14"
        Me.AdxCommandBarButton14.ControlTag = "d8ddb839-c9a1-43f0-b3dc-8547a0e1b4a5"
        Me.AdxCommandBarButton14.Image = 10
        Me.AdxCommandBarButton14.ImageList = Me.ImageList2
        Me.AdxCommandBarButton14.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton14.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton14.Tag = "14"
        Me.AdxCommandBarButton14.UpdateCounter = 36
        '
        'AdxCommandBarButton15
        '
        Me.AdxCommandBarButton15.Caption = "15"
        Me.AdxCommandBarButton15.ControlTag = "316156fb-c91a-4c2c-8f86-11bd5245e844"
        Me.AdxCommandBarButton15.Image = 10
        Me.AdxCommandBarButton15.ImageList = Me.ImageList2
        Me.AdxCommandBarButton15.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton15.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton15.Tag = "15"
        Me.AdxCommandBarButton15.UpdateCounter = 36
        '
        'AdxCommandBarButton16
        '
        Me.AdxCommandBarButton16.Caption = "16"
        Me.AdxCommandBarButton16.ControlTag = "89169a8b-f1ff-4912-b7f9-6289b7380486"
        Me.AdxCommandBarButton16.Image = 10
        Me.AdxCommandBarButton16.ImageList = Me.ImageList2
        Me.AdxCommandBarButton16.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton16.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton16.Tag = "16"
        Me.AdxCommandBarButton16.UpdateCounter = 36
        '
        'AdxCommandBarButton20
        '
        Me.AdxCommandBarButton20.Caption = "17"
        Me.AdxCommandBarButton20.ControlTag = "e9061448-1295-49ab-865b-d822544334be"
        Me.AdxCommandBarButton20.Image = 10
        Me.AdxCommandBarButton20.ImageList = Me.ImageList2
        Me.AdxCommandBarButton20.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton20.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton20.Tag = "17"
        Me.AdxCommandBarButton20.UpdateCounter = 12
        '
        'AdxCommandBarButton21
        '
        Me.AdxCommandBarButton21.Caption = "18"
        Me.AdxCommandBarButton21.ControlTag = "81110109-3d83-40d5-b049-cf3a80ca9a20"
        Me.AdxCommandBarButton21.Image = 10
        Me.AdxCommandBarButton21.ImageList = Me.ImageList2
        Me.AdxCommandBarButton21.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton21.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton21.Tag = "18"
        Me.AdxCommandBarButton21.UpdateCounter = 11
        '
        'AdxCommandBarButton22
        '
        Me.AdxCommandBarButton22.Caption = "19"
        Me.AdxCommandBarButton22.ControlTag = "493dcd8b-5d34-45d6-8ef8-d562c08a3f03"
        Me.AdxCommandBarButton22.Image = 10
        Me.AdxCommandBarButton22.ImageList = Me.ImageList2
        Me.AdxCommandBarButton22.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton22.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton22.Tag = "19"
        Me.AdxCommandBarButton22.UpdateCounter = 11
        '
        'AdxCommandBarButton23
        '
        Me.AdxCommandBarButton23.Caption = "20"
        Me.AdxCommandBarButton23.ControlTag = "188f802b-7577-461b-9311-372a1f0f8edb"
        Me.AdxCommandBarButton23.Image = 10
        Me.AdxCommandBarButton23.ImageList = Me.ImageList2
        Me.AdxCommandBarButton23.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton23.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton23.Tag = "20"
        Me.AdxCommandBarButton23.UpdateCounter = 11
        '
        'AdxCommandBarButton24
        '
        Me.AdxCommandBarButton24.Caption = "21"
        Me.AdxCommandBarButton24.ControlTag = "1caaf379-4d89-45c1-ad6d-21ca25e3fce3"
        Me.AdxCommandBarButton24.Image = 10
        Me.AdxCommandBarButton24.ImageList = Me.ImageList2
        Me.AdxCommandBarButton24.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton24.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton24.Tag = "21"
        Me.AdxCommandBarButton24.UpdateCounter = 12
        '
        'AdxCommandBarButton25
        '
        Me.AdxCommandBarButton25.Caption = "22"
        Me.AdxCommandBarButton25.ControlTag = "2c7e1964-ca19-4d63-bb3d-ea42d0d2e663"
        Me.AdxCommandBarButton25.Image = 10
        Me.AdxCommandBarButton25.ImageList = Me.ImageList2
        Me.AdxCommandBarButton25.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton25.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton25.Tag = "22"
        Me.AdxCommandBarButton25.UpdateCounter = 11
        '
        'AdxCommandBarButton26
        '
        Me.AdxCommandBarButton26.Caption = "23"
        Me.AdxCommandBarButton26.ControlTag = "219875a5-9be5-43fe-9a17-efd91d9f3cb6"
        Me.AdxCommandBarButton26.Image = 10
        Me.AdxCommandBarButton26.ImageList = Me.ImageList2
        Me.AdxCommandBarButton26.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton26.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton26.Tag = "23"
        Me.AdxCommandBarButton26.UpdateCounter = 11
        '
        'AdxCommandBarButton27
        '
        Me.AdxCommandBarButton27.Caption = "24"
        Me.AdxCommandBarButton27.ControlTag = "ae4296c0-bb35-48e8-a1cf-757a36fbbbff"
        Me.AdxCommandBarButton27.Image = 10
        Me.AdxCommandBarButton27.ImageList = Me.ImageList2
        Me.AdxCommandBarButton27.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton27.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton27.Tag = "24"
        Me.AdxCommandBarButton27.UpdateCounter = 11
        '
        'AdxCommandBarButton18
        '
        Me.AdxCommandBarButton18.Caption = "Stempel"
        Me.AdxCommandBarButton18.ControlTag = "a0055e96-6546-4d91-8686-d6df78ec60b6"
        Me.AdxCommandBarButton18.Image = 8
        Me.AdxCommandBarButton18.ImageList = Me.ImageList2
        Me.AdxCommandBarButton18.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton18.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton18.Tag = "0"
        Me.AdxCommandBarButton18.UpdateCounter = 50
        '
        'AdxCommandBarButton17
        '
        Me.AdxCommandBarButton17.Caption = "Settings"
        Me.AdxCommandBarButton17.ControlTag = "1a99f36a-bbbd-463b-bfed-1115cdbce484"
        Me.AdxCommandBarButton17.Image = 7
        Me.AdxCommandBarButton17.ImageList = Me.ImageList2
        Me.AdxCommandBarButton17.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxCommandBarButton17.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndWrapCaptionBelow
        Me.AdxCommandBarButton17.Tag = "0"
        Me.AdxCommandBarButton17.UpdateCounter = 50
        '
        'ZenviLioWPButton
        '
        Me.ZenviLioWPButton.Caption = "Print Buttons"
        Me.ZenviLioWPButton.Controls.Add(Me.AdxRibbonGroup2)
        Me.ZenviLioWPButton.Controls.Add(Me.AdxRibbonGroup1)
        Me.ZenviLioWPButton.Id = "adxRibbonTab_764121e4b9c54de8919662fb7327a865"
        Me.ZenviLioWPButton.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.ZenviLioWPButton.Visible = False
        '
        'AdxRibbonGroup2
        '
        Me.AdxRibbonGroup2.Caption = "Word"
        Me.AdxRibbonGroup2.Controls.Add(Me.AdxRibbonButton19)
        Me.AdxRibbonGroup2.Id = "adxRibbonGroup_bc4a64016c4548f3938e4f9d1c83a258"
        Me.AdxRibbonGroup2.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonGroup2.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        '
        'AdxRibbonButton19
        '
        Me.AdxRibbonButton19.Caption = "Drucken"
        Me.AdxRibbonButton19.Id = "adxRibbonButton_13d73dad267a470bbe0fb06e055eccdf"
        Me.AdxRibbonButton19.Image = 9
        Me.AdxRibbonButton19.ImageList = Me.ImageList3
        Me.AdxRibbonButton19.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton19.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton19.Size = AddinExpress.MSO.ADXRibbonXControlSize.RibbonControlSizeLarge
        '
        'AdxRibbonGroup1
        '
        Me.AdxRibbonGroup1.Caption = "Print Buttons"
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonGallery1)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton1)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton2)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton3)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton4)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton5)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton6)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton7)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton8)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton9)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton10)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton11)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton12)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton13)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton14)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton15)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton16)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton20)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton21)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton22)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton23)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton24)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton25)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton26)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton27)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonSeparator2)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton17)
        Me.AdxRibbonGroup1.Controls.Add(Me.AdxRibbonButton18)
        Me.AdxRibbonGroup1.Id = "adxRibbonGroup_466d347c889a401da8a13a0f4d2c1dad"
        Me.AdxRibbonGroup1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonGroup1.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        '
        'AdxRibbonGallery1
        '
        Me.AdxRibbonGallery1.Caption = "Print Buttons"
        Me.AdxRibbonGallery1.Columns = 4
        Me.AdxRibbonGallery1.Id = "adxRibbonGallery_6834b3ca11d74126be23bec22ffe94a5"
        Me.AdxRibbonGallery1.Image = 19
        Me.AdxRibbonGallery1.ImageList = Me.ImageList3
        Me.AdxRibbonGallery1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem1)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem2)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem3)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem4)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem5)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem6)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem7)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem8)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem9)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem10)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem11)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem12)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem13)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem14)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem15)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem16)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem17)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem18)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem19)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem20)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem21)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem22)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem23)
        Me.AdxRibbonGallery1.Items.Add(Me.AdxRibbonItem24)
        Me.AdxRibbonGallery1.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonGallery1.Rows = 6
        Me.AdxRibbonGallery1.Tag = 99
        '
        'AdxRibbonItem1
        '
        Me.AdxRibbonItem1.Caption = "AdxRibbonItem1"
        Me.AdxRibbonItem1.Id = "adxRibbonItem_43c6d296995f45789600cb3f41f67127"
        Me.AdxRibbonItem1.Image = 33
        Me.AdxRibbonItem1.ImageList = Me.ImageList3
        Me.AdxRibbonItem1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem1.Tag = 101
        '
        'AdxRibbonItem2
        '
        Me.AdxRibbonItem2.Caption = "AdxRibbonItem2"
        Me.AdxRibbonItem2.Id = "adxRibbonItem_b0108ccf2e72494683a28d6baab472eb"
        Me.AdxRibbonItem2.Image = 11
        Me.AdxRibbonItem2.ImageList = Me.ImageList3
        Me.AdxRibbonItem2.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem2.Tag = 102
        '
        'AdxRibbonItem3
        '
        Me.AdxRibbonItem3.Caption = "AdxRibbonItem3"
        Me.AdxRibbonItem3.Id = "adxRibbonItem_15ce600521bd4e58a0bb1c9d4f5fb30c"
        Me.AdxRibbonItem3.Image = 11
        Me.AdxRibbonItem3.ImageList = Me.ImageList3
        Me.AdxRibbonItem3.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem3.Tag = 103
        '
        'AdxRibbonItem4
        '
        Me.AdxRibbonItem4.Id = "adxRibbonItem_0e22678e9ee148e28e2645212619c752"
        Me.AdxRibbonItem4.Image = 11
        Me.AdxRibbonItem4.ImageList = Me.ImageList3
        Me.AdxRibbonItem4.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem4.Tag = 104
        '
        'AdxRibbonItem5
        '
        Me.AdxRibbonItem5.Caption = "AdxRibbonItem5"
        Me.AdxRibbonItem5.Id = "adxRibbonItem_874fc9ba60854a75937ae41c0348b0ea"
        Me.AdxRibbonItem5.ImageList = Me.ImageList3
        Me.AdxRibbonItem5.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem5.Tag = 105
        '
        'AdxRibbonItem6
        '
        Me.AdxRibbonItem6.Id = "adxRibbonItem_fd62437f06b5449397f85f1c6cb22903"
        Me.AdxRibbonItem6.ImageList = Me.ImageList3
        Me.AdxRibbonItem6.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem6.Tag = 106
        '
        'AdxRibbonItem7
        '
        Me.AdxRibbonItem7.Id = "adxRibbonItem_1d32a28be58f491a9951bc81eca64edf"
        Me.AdxRibbonItem7.ImageList = Me.ImageList3
        Me.AdxRibbonItem7.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem7.Tag = 107
        '
        'AdxRibbonItem8
        '
        Me.AdxRibbonItem8.Id = "adxRibbonItem_040559c13537494090824fab224d118a"
        Me.AdxRibbonItem8.Image = 11
        Me.AdxRibbonItem8.ImageList = Me.ImageList3
        Me.AdxRibbonItem8.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem8.Tag = 108
        '
        'AdxRibbonItem9
        '
        Me.AdxRibbonItem9.Caption = "AdxRibbonItem9"
        Me.AdxRibbonItem9.Id = "adxRibbonItem_b31e11fb1bc04244b9e9ea551e89393a"
        Me.AdxRibbonItem9.ImageList = Me.ImageList3
        Me.AdxRibbonItem9.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem9.Tag = 109
        '
        'AdxRibbonItem10
        '
        Me.AdxRibbonItem10.Caption = "AdxRibbonItem10"
        Me.AdxRibbonItem10.Id = "adxRibbonItem_f95e188cb0d6426687d6153f19b4c353"
        Me.AdxRibbonItem10.ImageList = Me.ImageList3
        Me.AdxRibbonItem10.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem10.Tag = 110
        '
        'AdxRibbonItem11
        '
        Me.AdxRibbonItem11.Caption = "AdxRibbonItem11"
        Me.AdxRibbonItem11.Id = "adxRibbonItem_6962b29287ab406587c88b1f3c067062"
        Me.AdxRibbonItem11.ImageList = Me.ImageList3
        Me.AdxRibbonItem11.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem11.Tag = 111
        '
        'AdxRibbonItem12
        '
        Me.AdxRibbonItem12.Caption = "AdxRibbonItem12"
        Me.AdxRibbonItem12.Id = "adxRibbonItem_6b058bd257894a128bb30b816d0b01db"
        Me.AdxRibbonItem12.ImageList = Me.ImageList3
        Me.AdxRibbonItem12.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem12.Tag = 112
        '
        'AdxRibbonItem13
        '
        Me.AdxRibbonItem13.Caption = "AdxRibbonItem13"
        Me.AdxRibbonItem13.Id = "adxRibbonItem_3d506440c4f549669fa0120c3235fe0e"
        Me.AdxRibbonItem13.ImageList = Me.ImageList3
        Me.AdxRibbonItem13.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem13.Tag = 113
        '
        'AdxRibbonItem14
        '
        Me.AdxRibbonItem14.Caption = "AdxRibbonItem14"
        Me.AdxRibbonItem14.Id = "adxRibbonItem_e0fa999d63594f3bb20d4b09c2290ac4"
        Me.AdxRibbonItem14.ImageList = Me.ImageList3
        Me.AdxRibbonItem14.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem14.Tag = 114
        '
        'AdxRibbonItem15
        '
        Me.AdxRibbonItem15.Caption = "AdxRibbonItem15"
        Me.AdxRibbonItem15.Id = "adxRibbonItem_c1f2ef11be514f31a31bb7632e9071fe"
        Me.AdxRibbonItem15.ImageList = Me.ImageList3
        Me.AdxRibbonItem15.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem15.Tag = 115
        '
        'AdxRibbonItem16
        '
        Me.AdxRibbonItem16.Caption = "AdxRibbonItem16"
        Me.AdxRibbonItem16.Id = "adxRibbonItem_a8b05a956a3b4eb4a65c11f2f64be4ae"
        Me.AdxRibbonItem16.ImageList = Me.ImageList3
        Me.AdxRibbonItem16.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem16.Tag = 116
        '
        'AdxRibbonItem17
        '
        Me.AdxRibbonItem17.Caption = "AdxRibbonItem17"
        Me.AdxRibbonItem17.Id = "adxRibbonItem_e8f54d521df34fccbb9b688551dbe379"
        Me.AdxRibbonItem17.ImageList = Me.ImageList3
        Me.AdxRibbonItem17.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem17.Tag = 117
        '
        'AdxRibbonItem18
        '
        Me.AdxRibbonItem18.Caption = "AdxRibbonItem18"
        Me.AdxRibbonItem18.Id = "adxRibbonItem_003f254a0f2e4d94b18912e5ad1f3fe9"
        Me.AdxRibbonItem18.ImageList = Me.ImageList3
        Me.AdxRibbonItem18.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem18.Tag = 118
        '
        'AdxRibbonItem19
        '
        Me.AdxRibbonItem19.Caption = "AdxRibbonItem19"
        Me.AdxRibbonItem19.Id = "adxRibbonItem_f8f2a1fcb6a843fda8f0ae094d3fcd1b"
        Me.AdxRibbonItem19.ImageList = Me.ImageList3
        Me.AdxRibbonItem19.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem19.Tag = 119
        '
        'AdxRibbonItem20
        '
        Me.AdxRibbonItem20.Caption = "AdxRibbonItem20"
        Me.AdxRibbonItem20.Id = "adxRibbonItem_8de4ac7f9acc4c9cae6ce81b10a44850"
        Me.AdxRibbonItem20.ImageList = Me.ImageList3
        Me.AdxRibbonItem20.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem20.Tag = 120
        '
        'AdxRibbonItem21
        '
        Me.AdxRibbonItem21.Caption = "AdxRibbonItem21"
        Me.AdxRibbonItem21.Id = "adxRibbonItem_d81ea54c0da94268b4d29cd5088abc72"
        Me.AdxRibbonItem21.ImageList = Me.ImageList3
        Me.AdxRibbonItem21.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem21.Tag = 121
        '
        'AdxRibbonItem22
        '
        Me.AdxRibbonItem22.Caption = "AdxRibbonItem22"
        Me.AdxRibbonItem22.Id = "adxRibbonItem_d5d17720fc2049a7af2e503c1a5c8b83"
        Me.AdxRibbonItem22.ImageList = Me.ImageList3
        Me.AdxRibbonItem22.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem22.Tag = 122
        '
        'AdxRibbonItem23
        '
        Me.AdxRibbonItem23.Caption = "AdxRibbonItem23"
        Me.AdxRibbonItem23.Id = "adxRibbonItem_bdd8e19d4a814a3cafa610558d4090bf"
        Me.AdxRibbonItem23.ImageList = Me.ImageList3
        Me.AdxRibbonItem23.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem23.Tag = 123
        '
        'AdxRibbonItem24
        '
        Me.AdxRibbonItem24.Caption = "AdxRibbonItem24"
        Me.AdxRibbonItem24.Id = "adxRibbonItem_727219f4433d450a92c3cb505833ca27"
        Me.AdxRibbonItem24.ImageList = Me.ImageList3
        Me.AdxRibbonItem24.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonItem24.Tag = 124
        '
        'AdxRibbonButton1
        '
        Me.AdxRibbonButton1.Caption = "1"
        Me.AdxRibbonButton1.Id = "adxRibbonButton_526d1ad8737647bd9b337239bb708e9a"
        Me.AdxRibbonButton1.Image = 10
        Me.AdxRibbonButton1.ImageList = Me.ImageList3
        Me.AdxRibbonButton1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton1.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton1.Tag = 1
        '
        'AdxRibbonButton2
        '
        Me.AdxRibbonButton2.Caption = "2"
        Me.AdxRibbonButton2.Id = "adxRibbonButton_b83d57b33b8b414f928814477b93de60"
        Me.AdxRibbonButton2.Image = 10
        Me.AdxRibbonButton2.ImageList = Me.ImageList3
        Me.AdxRibbonButton2.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton2.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton2.Tag = 2
        '
        'AdxRibbonButton3
        '
        Me.AdxRibbonButton3.Caption = "3"
        Me.AdxRibbonButton3.Id = "adxRibbonButton_df96ae3f252f44f59344c98dea8ba897"
        Me.AdxRibbonButton3.Image = 10
        Me.AdxRibbonButton3.ImageList = Me.ImageList3
        Me.AdxRibbonButton3.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton3.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton3.Tag = 3
        '
        'AdxRibbonButton4
        '
        Me.AdxRibbonButton4.Caption = "4"
        Me.AdxRibbonButton4.Id = "adxRibbonButton_8c52c764b5414900a9a4c4cfb20919fc"
        Me.AdxRibbonButton4.Image = 10
        Me.AdxRibbonButton4.ImageList = Me.ImageList3
        Me.AdxRibbonButton4.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton4.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton4.Tag = 4
        '
        'AdxRibbonButton5
        '
        Me.AdxRibbonButton5.Caption = "5"
        Me.AdxRibbonButton5.Id = "adxRibbonButton_e2622d8e22bf4e018534a22abd727bd2"
        Me.AdxRibbonButton5.Image = 10
        Me.AdxRibbonButton5.ImageList = Me.ImageList3
        Me.AdxRibbonButton5.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton5.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton5.Tag = 5
        '
        'AdxRibbonButton6
        '
        Me.AdxRibbonButton6.Caption = "6"
        Me.AdxRibbonButton6.Id = "adxRibbonButton_e9772b2a9ee1401fb82b93ee345e7dec"
        Me.AdxRibbonButton6.Image = 10
        Me.AdxRibbonButton6.ImageList = Me.ImageList3
        Me.AdxRibbonButton6.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton6.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton6.Tag = 6
        '
        'AdxRibbonButton7
        '
        Me.AdxRibbonButton7.Caption = "7"
        Me.AdxRibbonButton7.Id = "adxRibbonButton_cba5af42fe204b63b9936f24792dd500"
        Me.AdxRibbonButton7.Image = 10
        Me.AdxRibbonButton7.ImageList = Me.ImageList3
        Me.AdxRibbonButton7.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton7.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton7.Tag = 7
        '
        'AdxRibbonButton8
        '
        Me.AdxRibbonButton8.Caption = "8"
        Me.AdxRibbonButton8.Id = "adxRibbonButton_48e20caaccad4c508c7a4069d175223a"
        Me.AdxRibbonButton8.Image = 10
        Me.AdxRibbonButton8.ImageList = Me.ImageList3
        Me.AdxRibbonButton8.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton8.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton8.Tag = 8
        '
        'AdxRibbonButton9
        '
        Me.AdxRibbonButton9.Caption = "9"
        Me.AdxRibbonButton9.Id = "adxRibbonButton_c050ceda2f9747a5b912044809327de1"
        Me.AdxRibbonButton9.Image = 10
        Me.AdxRibbonButton9.ImageList = Me.ImageList3
        Me.AdxRibbonButton9.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton9.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton9.Tag = 9
        '
        'AdxRibbonButton10
        '
        Me.AdxRibbonButton10.Caption = "10"
        Me.AdxRibbonButton10.Id = "adxRibbonButton_6814bad8a561410789a641d57cb055e7"
        Me.AdxRibbonButton10.Image = 10
        Me.AdxRibbonButton10.ImageList = Me.ImageList3
        Me.AdxRibbonButton10.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton10.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton10.Tag = 10
        '
        'AdxRibbonButton11
        '
        Me.AdxRibbonButton11.Caption = "11"
        Me.AdxRibbonButton11.Id = "adxRibbonButton_66bf8ee360e64ec1987d01d860a49377"
        Me.AdxRibbonButton11.Image = 10
        Me.AdxRibbonButton11.ImageList = Me.ImageList3
        Me.AdxRibbonButton11.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton11.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton11.Tag = 11
        '
        'AdxRibbonButton12
        '
        Me.AdxRibbonButton12.Caption = "12"
        Me.AdxRibbonButton12.Id = "adxRibbonButton_e4215bf1fed54e3b92b0916119f92d80"
        Me.AdxRibbonButton12.Image = 10
        Me.AdxRibbonButton12.ImageList = Me.ImageList3
        Me.AdxRibbonButton12.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton12.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton12.Tag = 12
        '
        'AdxRibbonButton13
        '
        Me.AdxRibbonButton13.Caption = "13"
        Me.AdxRibbonButton13.Id = "adxRibbonButton_9a0452d13c224b21a08be19facdf2989"
        Me.AdxRibbonButton13.Image = 10
        Me.AdxRibbonButton13.ImageList = Me.ImageList3
        Me.AdxRibbonButton13.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton13.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton13.Tag = 13
        '
        'AdxRibbonButton14
        '
        Me.AdxRibbonButton14.Caption = "14"
        Me.AdxRibbonButton14.Id = "adxRibbonButton_d450acba770d497f94bc503f59f3ff7c"
        Me.AdxRibbonButton14.Image = 10
        Me.AdxRibbonButton14.ImageList = Me.ImageList3
        Me.AdxRibbonButton14.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton14.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton14.Tag = 14
        '
        'AdxRibbonButton15
        '
        Me.AdxRibbonButton15.Caption = "15"
        Me.AdxRibbonButton15.Id = "adxRibbonButton_0d5017eed9754c3f93978a17d76f7c52"
        Me.AdxRibbonButton15.Image = 10
        Me.AdxRibbonButton15.ImageList = Me.ImageList3
        Me.AdxRibbonButton15.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton15.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton15.Tag = 15
        '
        'AdxRibbonButton16
        '
        Me.AdxRibbonButton16.Caption = "16"
        Me.AdxRibbonButton16.Id = "adxRibbonButton_437791afc9874e798683d2fe7c96c288"
        Me.AdxRibbonButton16.Image = 10
        Me.AdxRibbonButton16.ImageList = Me.ImageList3
        Me.AdxRibbonButton16.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton16.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton16.Tag = 16
        '
        'AdxRibbonButton20
        '
        Me.AdxRibbonButton20.Caption = "17"
        Me.AdxRibbonButton20.Id = "adxRibbonButton_e1f6bb7cc8de47f9b9fe0020daa5ce7d"
        Me.AdxRibbonButton20.Image = 10
        Me.AdxRibbonButton20.ImageList = Me.ImageList3
        Me.AdxRibbonButton20.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton20.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton20.Tag = 17
        '
        'AdxRibbonButton21
        '
        Me.AdxRibbonButton21.Caption = "18"
        Me.AdxRibbonButton21.Id = "adxRibbonButton_b9b1b67e1efd48e49e9533fcce123c55"
        Me.AdxRibbonButton21.Image = 10
        Me.AdxRibbonButton21.ImageList = Me.ImageList3
        Me.AdxRibbonButton21.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton21.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton21.Tag = 18
        '
        'AdxRibbonButton22
        '
        Me.AdxRibbonButton22.Caption = "19"
        Me.AdxRibbonButton22.Id = "adxRibbonButton_273e4b02ca034509b260d18e91aeeac9"
        Me.AdxRibbonButton22.Image = 10
        Me.AdxRibbonButton22.ImageList = Me.ImageList3
        Me.AdxRibbonButton22.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton22.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton22.Tag = 19
        '
        'AdxRibbonButton23
        '
        Me.AdxRibbonButton23.Caption = "20"
        Me.AdxRibbonButton23.Id = "adxRibbonButton_80bfa30889dd45dc8cc6978ad6de1b96"
        Me.AdxRibbonButton23.Image = 10
        Me.AdxRibbonButton23.ImageList = Me.ImageList3
        Me.AdxRibbonButton23.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton23.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton23.Tag = 20
        '
        'AdxRibbonButton24
        '
        Me.AdxRibbonButton24.Caption = "21"
        Me.AdxRibbonButton24.Id = "adxRibbonButton_991c281512234a59aa6232c8602113a2"
        Me.AdxRibbonButton24.Image = 10
        Me.AdxRibbonButton24.ImageList = Me.ImageList3
        Me.AdxRibbonButton24.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton24.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton24.Tag = 21
        '
        'AdxRibbonButton25
        '
        Me.AdxRibbonButton25.Caption = "22"
        Me.AdxRibbonButton25.Id = "adxRibbonButton_a19d8459225b40d896eeac28c7976466"
        Me.AdxRibbonButton25.Image = 10
        Me.AdxRibbonButton25.ImageList = Me.ImageList3
        Me.AdxRibbonButton25.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton25.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton25.Tag = 22
        '
        'AdxRibbonButton26
        '
        Me.AdxRibbonButton26.Caption = "23"
        Me.AdxRibbonButton26.Id = "adxRibbonButton_37ad533ff7c040278cdfa09830c969ec"
        Me.AdxRibbonButton26.Image = 10
        Me.AdxRibbonButton26.ImageList = Me.ImageList3
        Me.AdxRibbonButton26.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton26.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton26.Tag = 23
        '
        'AdxRibbonButton27
        '
        Me.AdxRibbonButton27.Caption = "24"
        Me.AdxRibbonButton27.Id = "adxRibbonButton_1a889170ad2a491b849c82e007f5c390"
        Me.AdxRibbonButton27.Image = 10
        Me.AdxRibbonButton27.ImageList = Me.ImageList3
        Me.AdxRibbonButton27.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton27.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton27.Tag = 24
        '
        'AdxRibbonSeparator2
        '
        Me.AdxRibbonSeparator2.Id = "adxRibbonSeparator_0383fe4042dd495e9c34e65506a828ff"
        Me.AdxRibbonSeparator2.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        '
        'AdxRibbonButton17
        '
        Me.AdxRibbonButton17.Caption = "Stempel"
        Me.AdxRibbonButton17.Id = "adxRibbonButton_355a08f610354530b3d513ab7b619a00"
        Me.AdxRibbonButton17.Image = 8
        Me.AdxRibbonButton17.ImageList = Me.ImageList3
        Me.AdxRibbonButton17.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton17.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton17.Size = AddinExpress.MSO.ADXRibbonXControlSize.RibbonControlSizeLarge
        '
        'AdxRibbonButton18
        '
        Me.AdxRibbonButton18.Caption = "Settings"
        Me.AdxRibbonButton18.Id = "adxRibbonButton_7b9e1f6c430541bbbe80953553f77154"
        Me.AdxRibbonButton18.Image = 7
        Me.AdxRibbonButton18.ImageList = Me.ImageList3
        Me.AdxRibbonButton18.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AdxRibbonButton18.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton18.Size = AddinExpress.MSO.ADXRibbonXControlSize.RibbonControlSizeLarge
        '
        'AdxRibbonGroup3
        '
        Me.AdxRibbonGroup3.Caption = "AdxRibbonGroup3"
        Me.AdxRibbonGroup3.Controls.Add(Me.AdxRibbonButton28)
        Me.AdxRibbonGroup3.Id = "adxRibbonGroup_59d4a408f1cd466c88f96a58ea65e2ec"
        Me.AdxRibbonGroup3.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonGroup3.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        '
        'AdxRibbonButton28
        '
        Me.AdxRibbonButton28.Caption = "AdxRibbonButton28"
        Me.AdxRibbonButton28.Id = "adxRibbonButton_cc530c7b645145b0ad5b0f328bef5d0f"
        Me.AdxRibbonButton28.Image = 49
        Me.AdxRibbonButton28.ImageList = Me.ImageList3
        Me.AdxRibbonButton28.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.AdxRibbonButton28.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.AdxRibbonButton28.Size = AddinExpress.MSO.ADXRibbonXControlSize.RibbonControlSizeLarge
        '
        'AddinModule
        '
        Me.AddinName = "WordPrintButtons"
        Me.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord

    End Sub

End Class
