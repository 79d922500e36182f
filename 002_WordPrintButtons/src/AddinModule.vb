' Declares the state and interface controls of an Office add-in module that inherits Add-in
' Express's ADXAddinModule, and the fixed Guid and ProgId attributes give it the COM identity by
' which Office finds and loads it, so changing either one breaks an existing registration. The
' controls come in two parallel sets: classic command bar buttons and a popup on a command bar,
' and ribbon controls on a tab with groups, buttons, a separator and a gallery of items. Because
' every control is declared WithEvents, any method of the class can handle its events through a
' Handles clause. The timer, the image lists and the three private fields are state shared between
' those event handlers.
<System.Runtime.InteropServices.Guid("54A9D435-F45A-4B00-9F15-69918661C407"), System.Runtime.InteropServices.ProgId("WordPrintButtons.AddinModule")> _
Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

    ''' <summary>
    ''' Boolean kept between events; like any Boolean field it reads False until something assigns
    ''' it.
    ''' </summary>
    Private laststampvisstate As Boolean
    ''' <summary>
    ''' String field that stays Nothing until assigned, so any code that reads it must allow for a
    ''' null value as well as an empty string.
    ''' </summary>
    Private SuperTip As String
    ''' <summary>
    ''' Holds one printoutv33 instance across calls; it is Nothing until assigned, so callers need
    ''' to check it before use.
    ''' </summary>
    Private Currentprintclass As printoutv33

    ''' <summary>
    ''' The numeric suffixes of these command bar buttons do not follow declaration order: 17 and 18
    ''' come before 16 down to 1, and 19 and 20 to 27 follow later. Position in this list therefore
    ''' says nothing about a button's number.
    ''' </summary>
    Friend WithEvents AdxCommandBarButton17 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton18 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton16 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton15 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton14 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton13 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton12 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton11 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton10 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton9 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton8 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton7 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton6 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton5 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton4 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton3 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton2 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton1 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton19 As AddinExpress.MSO.ADXCommandBarButton
    ''' <summary>
    ''' Windows Forms image lists; an index into one of them is valid only while it stays below the
    ''' list's image count.
    ''' </summary>
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' ADXCommandBar belongs to the classic command bar interface, which runs side by side with the
    ''' ribbon controls declared below.
    ''' </summary>
    Friend WithEvents AdxCommandBar1 As AddinExpress.MSO.ADXCommandBar
    Friend WithEvents AdxCommandBarButton20 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton21 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton22 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton23 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton24 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton25 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton26 As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents AdxCommandBarButton27 As AddinExpress.MSO.ADXCommandBarButton
    ''' <summary>
    ''' Declared as an ADXRibbonTab despite the Button in its name; ribbon groups and ribbon buttons
    ''' are separate fields.
    ''' </summary>
    Friend WithEvents ZenviLioWPButton As AddinExpress.MSO.ADXRibbonTab
    Friend WithEvents AdxRibbonGroup2 As AddinExpress.MSO.ADXRibbonGroup
    ''' <summary>
    ''' The ribbon buttons mirror the command bar buttons by suffix and, like them, are declared out
    ''' of numeric order, with 19 first and 17, 18 and 20 to 27 after the separator.
    ''' </summary>
    Friend WithEvents AdxRibbonButton19 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonGroup1 As AddinExpress.MSO.ADXRibbonGroup
    Friend WithEvents AdxRibbonButton1 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton2 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton3 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton4 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton5 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton6 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton7 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton8 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton9 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton10 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton11 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton12 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton13 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton14 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton15 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton16 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonSeparator2 As AddinExpress.MSO.ADXRibbonSeparator
    Friend WithEvents AdxRibbonButton17 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton18 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton20 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton21 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton22 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton23 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton24 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton25 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton26 As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents AdxRibbonButton27 As AddinExpress.MSO.ADXRibbonButton
    ''' <summary>
    ''' Ribbon gallery followed by numbered ADXRibbonItem fields, the item type used to fill a
    ''' gallery's entries.
    ''' </summary>
    Friend WithEvents AdxRibbonGallery1 As AddinExpress.MSO.ADXRibbonGallery
    Friend WithEvents AdxRibbonItem1 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem2 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem3 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem4 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem5 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem6 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem7 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem8 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem9 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem10 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem11 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem12 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem13 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem14 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem15 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem16 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem17 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem18 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem19 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem20 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem21 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem22 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem23 As AddinExpress.MSO.ADXRibbonItem
    Friend WithEvents AdxRibbonItem24 As AddinExpress.MSO.ADXRibbonItem
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the thread that owns the UI, so a handler with Handles
    ''' Timer1.Tick can touch the add-in's controls without marshalling calls to another thread. It
    ''' does not tick until it is enabled.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Command bar popup, a classic menu control that opens a submenu of its own controls.
    ''' </summary>
    Friend WithEvents AdxCommandBarPopup1 As AddinExpress.MSO.ADXCommandBarPopup
    ''' <summary>
    ''' Standard component container; disposing the container also disposes every component that has
    ''' been added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
End Class
