Imports FluentModule

Namespace TextBoxes

Partial Class TextBox
    Inherits System.Windows.Forms.ListBox

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        '
        'JR_Listbox
        '
        Me.SuspendLayout()
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "JR_Listbox"
        Me.Size = New System.Drawing.Size(177, 102)
        Me.IntegralHeight = False

        Dim ListStyletextboxDescr As Font = New Font("Tahoma", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Dim Listtheme = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Mystyle = New Myliststyle(Font, ListStyletextboxDescr, Listtheme, Themes.Office2007Silver)
        Me.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.myData = New MyListItems("", "", 0, "", 0, 1, ItemType.ListboxItem, False, "", "", False)
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
