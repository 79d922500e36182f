' A plain stand-in host for Word: the window of the Word stand-in. It shows the add-in's ribbon tab (Word 12 and
' later) or its command bar (below 12), the active document and what Word recorded. A click on a button raises
' its OnClick or Click, a gallery item its OnAction; "New document" raises NewDocument.
Imports System.ComponentModel
Imports AddinExpress.MSO
Imports Microsoft.Win32
Imports Word = Microsoft.Office.Interop.Word

Public Class HostWindow
    Inherits Form

    Private ReadOnly app As Word.Application
    Private ReadOnly addin As ADXAddinModule
    Private ReadOnly ribbonmode As Boolean
    Private ReadOnly bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .WrapContents = True}
    Private ReadOnly doctext As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical}
    Private ReadOnly records As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
    Private ReadOnly status As New ToolStripStatusLabel
    Private ReadOnly tips As New ToolTip
    Private WithEvents refresher As New Timer With {.Interval = 300}
    Private shownstate As String = ""
    Private ReadOnly split As SplitContainer

    Public Sub New(app As Word.Application, addin As ADXAddinModule)
        Me.app = app
        Me.addin = addin
        ribbonmode = Val(app.Version) >= 12
        Text = "Word " & app.Version & " (stand-in host)"
        Size = New Size(1100, 720)
        Dim menu As New MenuStrip
        Dim file As New ToolStripMenuItem("&File")
        file.DropDownItems.Add("&New document", Nothing, Sub() NewDocument())
        file.DropDownItems.Add("E&xit", Nothing, Sub() Close())
        Dim word As New ToolStripMenuItem("&Word")
        word.DropDownItems.Add("&Remove the add-in's command bar", Nothing, Sub() Bars().ForEach(Sub(b) b.Disconnect()))
        Dim addinmenu As New ToolStripMenuItem("&Add-in")
        addinmenu.DropDownItems.Add("&Register", Nothing, Sub() WordPrintButtons.AddinModule.AddinRegister(GetType(WordPrintButtons.AddinModule)))
        addinmenu.DropDownItems.Add("&Unregister", Nothing, Sub() WordPrintButtons.AddinModule.AddinUnregister(GetType(WordPrintButtons.AddinModule)))
        menu.Items.AddRange({file, word, addinmenu})
        split = New SplitContainer With {.Dock = DockStyle.Fill}
        split.Panel1.Controls.Add(doctext)
        split.Panel1.Controls.Add(New Label With {.Text = "Document", .Dock = DockStyle.Top})
        split.Panel2.Controls.Add(records)
        split.Panel2.Controls.Add(New Label With {.Text = "Word recorded (print jobs, exports, dialogs, macro runs)", .Dock = DockStyle.Top, .AutoSize = True})
        Dim statusbar As New StatusStrip
        statusbar.Items.Add(status)
        Controls.AddRange({split, bar, menu, statusbar})
        MainMenuStrip = menu
    End Sub

    Protected Overrides Sub OnShown(e As EventArgs)
        MyBase.OnShown(e)
        split.SplitterDistance = ClientSize.Width \ 2
        addin.RaiseAddinInitialize()
        addin.RaiseAddinStartupComplete()
        refresher.Start()
    End Sub

    Private Function Bars() As List(Of ADXCommandBar)
        Return addin.GetContainer().Components.OfType(Of ADXCommandBar)().ToList()
    End Function

    Private Sub NewDocument()
        app.Documents.Add()
        addin.RaiseNewDocument(app.ActiveDocument)
    End Sub

    ''' <summary>Shows again what changed: the add-in sets its buttons from its worker and its handlers.</summary>
    Private Sub refresher_Tick(sender As Object, e As EventArgs) Handles refresher.Tick
        Dim state As String = BarState()
        If state <> shownstate Then
            shownstate = state
            BuildBar()
        End If
        Dim doc As String = DocumentText()
        If doc <> doctext.Text Then doctext.Text = doc
        While records.Items.Count < app.Recorded.Count
            records.Items.Add(app.Recorded(records.Items.Count))
        End While
        ' The registry value only feeds the status text; the add-in is created and started whether
        ' or not it is registered or what LoadBehavior says. Word itself reads LoadBehavior under
        ' this key to decide whether it loads a COM add-in at all.
        Using k = Registry.CurrentUser.OpenSubKey(ADXAddinModule.AddinKey(addin.GetType()))
            Dim load As Object = If(k Is Nothing, Nothing, k.GetValue("LoadBehavior"))
            status.Text = If(load Is Nothing, "Add-in not registered", $"Registered: {k.Name}, {k.GetValue("FriendlyName")}, LoadBehavior {load}")
        End Using
    End Sub

    Private Function Tabs() As List(Of ADXRibbonTab)
        Return addin.GetContainer().Components.OfType(Of ADXRibbonTab)().ToList()
    End Function

    ''' <summary>All that the bar shows, as text: a change means the bar is built again.</summary>
    Private Function BarState() As String
        Dim sb As New Text.StringBuilder
        If ribbonmode Then
            For Each t In Tabs()
                sb.Append(t.Caption & t.Visible)
                For Each g In t.Controls
                    sb.Append("|" & g.Caption & g.Visible)
                    For Each c In g.Controls
                        sb.Append(";" & c.Caption & c.Visible & c.Image & c.ScreenTip & c.SuperTip & (TypeOf c Is ADXRibbonButton AndAlso DirectCast(c, ADXRibbonButton).Enabled))
                        If TypeOf c Is ADXRibbonGallery Then
                            For Each it In DirectCast(c, ADXRibbonGallery).Items
                                sb.Append("," & it.Caption & it.Image & it.ScreenTip)
                            Next
                        End If
                    Next
                Next
            Next
        Else
            For Each b In Bars()
                sb.Append(b.CommandBarName & b.Visible & b.IsConnected)
                For Each c In b.Controls
                    sb.Append(";" & ControlState(c))
                    If TypeOf c Is ADXCommandBarPopup Then DirectCast(c, ADXCommandBarPopup).Controls.ForEach(Sub(p) sb.Append("," & ControlState(p)))
                Next
            Next
        End If
        Return sb.ToString()
    End Function

    Private Function ControlState(c As ADXCommandBarControl) As String
        Dim b = TryCast(c, ADXCommandBarButton)
        Return c.Caption & c.Visible & If(b Is Nothing, "", b.Image & b.ToolTipText)
    End Function

    Private Sub BuildBar()
        bar.SuspendLayout()
        bar.Controls.Clear()
        If ribbonmode Then
            For Each t In Tabs().Where(Function(x) x.Visible)
                bar.Controls.Add(New Label With {.Text = t.Caption, .AutoSize = True, .Font = New Font(Font, FontStyle.Bold)})
                For Each g In t.Controls.Where(Function(x) x.Visible)
                    Dim box As New GroupBox With {.Text = g.Caption, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
                    Dim flow As New FlowLayoutPanel With {.AutoSize = True, .Location = New Point(4, 16), .WrapContents = False}
                    For Each c In g.Controls.Where(Function(x) x.Visible)
                        If TypeOf c Is ADXRibbonButton Then flow.Controls.Add(RibbonButton(DirectCast(c, ADXRibbonButton)))
                        If TypeOf c Is ADXRibbonGallery Then flow.Controls.Add(Gallery(DirectCast(c, ADXRibbonGallery)))
                        If TypeOf c Is ADXRibbonSeparator Then flow.Controls.Add(New Label With {.BorderStyle = BorderStyle.Fixed3D, .Width = 2, .Height = 60})
                    Next
                    box.Controls.Add(flow)
                    bar.Controls.Add(box)
                Next
            Next
        Else
            For Each b In Bars().Where(Function(x) x.Visible And x.IsConnected)
                Dim strip As New ToolStrip With {.Dock = DockStyle.None, .GripStyle = ToolStripGripStyle.Hidden}
                strip.Items.Add(New ToolStripLabel(b.CommandBarName))
                For Each c In b.Controls.Where(Function(x) x.Visible)
                    Dim p = TryCast(c, ADXCommandBarPopup)
                    If p Is Nothing Then
                        strip.Items.Add(BarButton(DirectCast(c, ADXCommandBarButton)))
                    Else
                        Dim drop As New ToolStripDropDownButton(p.Caption)
                        For Each pc In p.Controls.Where(Function(x) x.Visible)
                            drop.DropDownItems.Add(BarButton(DirectCast(pc, ADXCommandBarButton)))
                        Next
                        strip.Items.Add(drop)
                    End If
                Next
                bar.Controls.Add(strip)
            Next
            If Bars().Any(Function(x) Not x.IsConnected) Then bar.Controls.Add(New Label With {.Text = "(a command bar of the add-in is missing in Word)", .AutoSize = True})
        End If
        bar.ResumeLayout()
    End Sub

    Private Function Picture(list As ImageList, index As Integer) As Image
        If list Is Nothing OrElse index < 0 OrElse index >= list.Images.Count Then Return Nothing
        Return list.Images(index)
    End Function

    Private Function RibbonButton(c As ADXRibbonButton) As Button
        Dim b As New Button With {.Text = c.Caption, .Image = Picture(c.ImageList, c.Image), .Enabled = c.Enabled,
            .TextImageRelation = TextImageRelation.ImageAboveText, .AutoSize = True, .MinimumSize = New Size(60, If(c.Size = ADXRibbonXControlSize.Large, 66, 30))}
        tips.SetToolTip(b, (c.ScreenTip & vbLf & c.SuperTip).Trim())
        AddHandler b.Click, Sub() c.RaiseOnClick()
        Return b
    End Function

    Private Function Gallery(g As ADXRibbonGallery) As Button
        Dim b As New Button With {.Text = g.Caption & " ▾", .Image = Picture(g.ImageList, g.Image), .TextImageRelation = TextImageRelation.ImageAboveText, .AutoSize = True, .MinimumSize = New Size(60, 66)}
        Dim menu As New ContextMenuStrip With {.ShowItemToolTips = True}
        For i As Integer = 0 To g.Items.Count - 1
            Dim index As Integer = i, it = g.Items(i)
            Dim mi As New ToolStripMenuItem(If(it.Caption, ""), Picture(it.ImageList, it.Image), Sub() g.RaiseOnAction(index)) With {.ToolTipText = (it.ScreenTip & vbLf & it.SuperTip).Trim()}
            menu.Items.Add(mi)
        Next
        AddHandler b.Click, Sub() menu.Show(b, 0, b.Height)
        Return b
    End Function

    Private Function BarButton(c As ADXCommandBarButton) As ToolStripItem
        Dim b As New ToolStripButton(c.Caption, Picture(c.ImageList, c.Image), Sub() c.RaiseClick()) With {.ToolTipText = c.ToolTipText}
        If c.Style <> ADXMsoButtonStyle.msoButtonIconAndCaption Then b.TextImageRelation = TextImageRelation.ImageAboveText
        Return b
    End Function

    ''' <summary>The active document: pages, shapes with alternative text and visibility, headers and footers.</summary>
    Private Function DocumentText() As String
        Dim doc = app.ActiveDocument
        If doc Is Nothing Then Return "(no document)"
        Dim sb As New Text.StringBuilder
        sb.AppendLine($"{doc.FullName} (template {doc.AttachedTemplate.Name}), {app.Documents.Count} document(s) open")
        sb.AppendLine($"Pages: {doc.ComputeStatistics(Word.WdStatistic.wdStatisticPages)}, selection on page {doc.Selection.Page}")
        For Each s In doc.Shapes
            sb.AppendLine(ShapeText(s, "page " & s.Page))
        Next
        Dim n As Integer = 0
        For Each sec In doc.Sections
            n += 1
            For Each hf In sec.Headers.Concat(sec.Footers)
                Dim name As String = $"Section {n} {If(hf.IsHeader, "header", "footer")} {hf.Index.ToString().Substring(13)}"
                If hf.Range.Font.Hidden Then sb.AppendLine(name & ": hidden")
                For Each s In hf.Shapes
                    sb.AppendLine(ShapeText(s, name))
                Next
            Next
        Next
        Return sb.ToString().Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf)
    End Function

    Private Function ShapeText(s As Word.Shape, where As String) As String
        Dim lines As String = If(s.CanvasItems Is Nothing, "", $", {s.CanvasItems.Count} line(s)")
        Return $"  {s.Type.ToString().Substring(3)} ""{s.AlternativeText}"" {If(s.Visible = Microsoft.Office.Core.MsoTriState.msoTrue, "visible", "HIDDEN")}, {where}{lines}"
    End Function
End Class
