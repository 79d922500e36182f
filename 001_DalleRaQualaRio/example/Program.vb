Imports System.Drawing.Printing
Imports DalleRa.QualaRio
Imports DalleRa.QualaRio.ComboBoxes

''' <summary>
''' One window with each control of the library; every event of a control is written to the console.
''' </summary>
Public Module Program

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread; clipboard, drag-and-drop
    ''' and the common dialogs depend on it.
    ''' </summary>
    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        ' Run blocks until the form closes, and its message loop dispatches every event that the
        ' handlers below write to the console.
        Application.Run(New ExampleForm())
    End Sub

End Module

Public Class ExampleForm
    Inherits Form

    ''' <summary>
    ''' WithEvents lets the Handles clauses at the end of the class attach to these controls. The
    ''' controls are created with the form, before the constructor body sets them up.
    ''' </summary>
    Private WithEvents cbo As New Combobox
    Private WithEvents lst As New ListBoxes.Listbox
    Private WithEvents txt As New TextBoxes.TextBox
    Private WithEvents prn As New PrinterCombobox
    Private WithEvents tray As New PrinterTrayCombobox

    ' 0..3 coloured squares for plain rows; check/option images: 0 unchecked, 1 checked, 2 undefined, 3 info
    Private ReadOnly images As New ImageList With {.ImageSize = New Size(32, 32), .ColorDepth = ColorDepth.Depth32Bit}
    Private ReadOnly stateImages As New ImageList With {.ImageSize = New Size(16, 16), .ColorDepth = ColorDepth.Depth32Bit}

    Public Sub New()
        Text = "DalleRa.QualaRio example"
        ClientSize = New Size(700, 520)
        ' The four colours become indices 0 to 3 of images, in this order. The rows below use 0
        ' and 1 for the plain rows and 2 for the text box item.
        For Each c As Color In {Color.SteelBlue, Color.SeaGreen, Color.IndianRed, Color.Goldenrod}
            images.Images.Add(Square(32, c))
        Next
        ' The order of these four Add calls gives the indices named in the comment above the image
        ' lists. Reordering them would shift every state image the rows point to.
        stateImages.Images.Add(Box(False, False))
        stateImages.Images.Add(Box(True, False))
        stateImages.Images.Add(Box(False, True))
        stateImages.Images.Add(Square(16, Color.LightSlateGray))

        AddLabel("Combobox", 10, 10)
        ' The rows below start at index 0 with the info row, so "A4" is index 1 and "Letter" is
        ' index 2.
        cbo.SetBounds(10, 30, 330, 46)
        cbo.ImageList = images
        cbo.ImageList_NonListboxItems = stateImages
        cbo.PopupListHeight = 300
        cbo.AddInfoItem("Paper", "", 3, "info1", 1)
        cbo.AddListboxItem("A4", "210 x 297 mm", 0, "a4")
        cbo.AddListboxItem("Letter", "8.5 x 11 in", 1, "letter")
        cbo.AddInfoItem("Options", "", 3, "info2", 1)
        cbo.AddCheckItem("Bold", "check item", 1, "bold", 0, False, 1, "Bold", "", False)
        ' This row starts in the undefined state. Its last argument, 2, is the undefined box added
        ' third to stateImages.
        cbo.AddTristateCheckItem("Wrap", "three states", 1, "wrap", 0, optionstate.isundefined, 1, "Wrap", "No wrap", False, 2)
        ' Colour starts checked and Grey unchecked, so the option pair begins with one choice set.
        cbo.AddOptionItem("Colour", "option item", 1, "colour", 0, True, 1, "Colour", "")
        cbo.AddOptionItem("Grey", "option item", 1, "grey", 0, False, 1, "Grey", "")
        ' Index 1 is the "A4" row, because index 0 is the "Paper" info row.
        cbo.SelectedIndex = 1

        AddLabel("Listbox", 360, 10)
        lst.SetBounds(360, 30, 330, 170)
        lst.ImageList = images
        lst.ImageList_NonListboxItems = stateImages
        lst.AddListboxItem("First", "plain row", 0, "first")
        lst.AddListboxItem("Second", "plain row", 1, "second")
        lst.AddCheckItem("Checked", "check row", 1, "chk", 0, True, 1)
        lst.AddInfoItem("Info row", "", 3, "info", 1)
        lst.SilentMode = False

        AddLabel("TextBox", 10, 90)
        txt.SetBounds(10, 110, 330, 46)
        txt.ImageList = images
        ' Image 2 is the IndianRed square from the loop above.
        txt.AddTextBoxItem("Type here", "click to edit", 2, "text", 1)

        AddLabel("PrinterCombobox", 10, 220)
        prn.SetBounds(10, 240, 680, 46)
        prn.PopupListHeight = 160
        AddLabel("PrinterTrayCombobox", 10, 300)
        tray.SetBounds(10, 320, 680, 46)
        tray.ImageList = images
        ' As a print button does, the box is given the tray code it shows; under CUPS the printer
        ' default and "Tray 1".."Tray 4" share the code 257.
        tray.SelectedTray = "257"

        ' The labels were already added one by one in AddLabel. The five library controls join the
        ' form together here.
        Controls.AddRange(New Control() {cbo, lst, txt, prn, tray})
        ' The first CUPS test queue has trays; otherwise the default printer is chosen.
        Dim first As String = New PrinterSettings().PrinterName
        For Each p As String In PrinterSettings.InstalledPrinters
            If p = "Office_Laser" Then first = p
        Next
        ' This call runs after tray has its tray code. A printer name that the prn handlers pass
        ' to tray while the list fills therefore meets the code 257 already set.
        prn.RefreshPrinterlist(first)
    End Sub

    Private Sub AddLabel(text As String, x As Integer, y As Integer)
        ' AutoSize sizes each label to its text, so only the position is given.
        Controls.Add(New Label With {.Text = text, .Location = New Point(x, y), .AutoSize = True})
    End Sub

    ''' <summary>
    ''' The square is inset 2 pixels on every side of a transparent bitmap. For size 32, that is a
    ''' 28 x 28 fill at (2, 2).
    ''' </summary>
    Private Shared Function Square(size As Integer, c As Color) As Bitmap
        Dim bmp As New Bitmap(size, size)
        Using g As Graphics = Graphics.FromImage(bmp), b As New SolidBrush(c)
            g.FillRectangle(b, 2, 2, size - 4, size - 4)
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' The result is a 16 x 16 box outline at (1, 1), 13 pixels wide. A check mark is drawn when
    ''' checked, and a centred 6 x 6 grey square when undefined.
    ''' </summary>
    Private Shared Function Box(checked As Boolean, undefined As Boolean) As Bitmap
        Dim bmp As New Bitmap(16, 16)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.FillRectangle(Brushes.White, 1, 1, 13, 13)
            g.DrawRectangle(Pens.DimGray, 1, 1, 13, 13)
            If checked Then g.DrawLines(New Pen(Color.DarkGreen, 2), {New Point(4, 8), New Point(7, 11), New Point(12, 4)})
            If undefined Then g.FillRectangle(Brushes.Gray, 5, 5, 6, 6)
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' The state column is written for every kind of row, not only check and option rows. The enum
    ''' value prints by its name, such as isundefined.
    ''' </summary>
    Private Shared Sub Log(source As String, e As String, Optional item As MyListItems = Nothing)
        If item Is Nothing Then
            Console.WriteLine("{0}.{1}", source, e)
        Else
            Console.WriteLine("{0}.{1}: key={2} titel={3} state={4}", source, e, item.Key, item.Titel, item.OptTypeSetting.itemchecked)
        End If
    End Sub

    Private Sub cbo_Click(sender As Object, e As EventArgs) Handles cbo.Click
        Log("Combobox", "Click")
    End Sub
    Private Sub cbo_ListboxItemSelectedChanged(current As MyListItems) Handles cbo.ListboxItemSelectedChanged
        Log("Combobox", "ListboxItemSelectedChanged", current)
    End Sub
    Private Sub cbo_CheckboxItemStateChanged(current As MyListItems) Handles cbo.CheckboxItemStateChanged
        Log("Combobox", "CheckboxItemStateChanged", current)
    End Sub
    Private Sub cbo_OptionItemStateChanged(current As MyListItems) Handles cbo.OptionItemStateChanged
        Log("Combobox", "OptionItemStateChanged", current)
    End Sub
    Private Sub lst_ListboxItemSelectedChanged(current As MyListItems) Handles lst.ListboxItemSelectedChanged
        Log("Listbox", "ListboxItemSelectedChanged", current)
    End Sub
    Private Sub lst_CheckboxItemStateChanged(current As MyListItems) Handles lst.CheckboxItemStateChanged
        Log("Listbox", "CheckboxItemStateChanged", current)
    End Sub
    Private Sub lst_OptionItemStateChanged(current As MyListItems) Handles lst.OptionItemStateChanged
        Log("Listbox", "OptionItemStateChanged", current)
    End Sub
    Private Sub txt_TextChanged(current As MyListItems) Handles txt.TextChanged
        Log("TextBox", "TextChanged", current)
    End Sub
    Private Sub txt_KeyPressing(current As MyListItems, e As KeyPressEventArgs) Handles txt.KeyPressing
        Log("TextBox", "KeyPressing '" & e.KeyChar & "'", current)
    End Sub
    ''' <summary>
    ''' Each printer change also hands the name to tray.
    ''' </summary>
    Private Sub prn_SelectedPrinterChanged(current As String) Handles prn.SelectedPrinterChanged
        Log("PrinterCombobox", "SelectedPrinterChanged: " & current)
        tray.PrinterName = current
    End Sub
    Private Sub prn_PrinterListFilled(current As Boolean) Handles prn.PrinterListFilled
        Log("PrinterCombobox", "PrinterListFilled: " & current)
    End Sub
    ''' <summary>
    ''' This handler also passes the printer name to tray, so tray can receive the same name from
    ''' both events.
    ''' </summary>
    Private Sub prn_PrinterListNewCapabilities(current As Printing.PrintCapabilities, Printername As String) Handles prn.PrinterListNewCapabilities
        Log("PrinterCombobox", "PrinterListNewCapabilities: " & Printername & ", " & current.PageMediaSizeCapability.Count & " paper sizes")
        tray.PrinterName = Printername
    End Sub
    Private Sub tray_TrayListFilled(current As Boolean) Handles tray.TrayListFilled
        ' The count read here is the number of rows in tray's popup list right after it was
        ' filled.
        Log("PrinterTrayCombobox", "TrayListFilled: " & current & ", " & tray.PopupList.Items.Count & " trays")
    End Sub
    Private Sub tray_SelectedTrayChanged(current As String) Handles tray.SelectedTrayChanged
        Log("PrinterTrayCombobox", "SelectedTrayChanged: " & current)
    End Sub
End Class
