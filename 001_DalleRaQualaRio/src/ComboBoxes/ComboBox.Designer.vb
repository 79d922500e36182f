Namespace ComboBoxes
Partial Class Combobox
    Inherits System.Windows.Forms.ListBox

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.SuspendLayout()
        ' 
        ' PrineDor
        ' 
        Me.Font = New Font("Tahoma", 10.0F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "PrineDor"
        Me.Size = New Size(177, 102)
        Me.IntegralHeight = False
        Dim newFont As New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Dim newFont2 As New Font("Tahoma", 10.0F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Mystyle = New FluentModule.Myliststyle(Font, newFont, newFont2, FluentModule.Themes.Office2007Silver)
        DrawMode = DrawMode.OwnerDrawFixed
        myData = New FluentModule.MyListItems("", "", 0, "", 0, 1, FluentModule.ItemType.ListboxItem)
        Me.ResumeLayout(False)
    End Sub
End Class
End Namespace
