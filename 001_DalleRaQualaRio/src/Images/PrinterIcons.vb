Imports System.Collections.Generic
Imports System.Drawing.Printing

Namespace Images
    ''' <summary>
    ''' An icon for each installed printer, keyed by the printer's name.
    ''' </summary>
    Public Class PrinterIcons

        ''' <summary>
        ''' Every printer gets the same plain drawn printer picture; handle is the window that asks.
        ''' </summary>
        Public Shared Function GetPrintersWithIcons(ByVal handle As IntPtr) As Dictionary(Of String, Icon)
            Dim icons As New Dictionary(Of String, Icon)
            For Each printername As String In PrinterSettings.InstalledPrinters
                If Not icons.ContainsKey(printername) Then icons.Add(printername, DrawPrinterIcon())
            Next
            Return icons
        End Function

        Private Shared Function DrawPrinterIcon() As Icon
            Using bmp As New Bitmap(32, 32)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.Transparent)
                    ' paper, body and output tray
                    g.FillRectangle(Brushes.White, 9, 3, 14, 10)
                    g.DrawRectangle(Pens.DimGray, 9, 3, 14, 10)
                    g.FillRectangle(Brushes.SlateGray, 3, 12, 26, 12)
                    g.DrawRectangle(Pens.DimGray, 3, 12, 26, 12)
                    g.FillRectangle(Brushes.White, 8, 20, 16, 9)
                    g.DrawRectangle(Pens.DimGray, 8, 20, 16, 9)
                    g.FillRectangle(Brushes.LimeGreen, 24, 15, 3, 2)
                End Using
                Return Icon.FromHandle(bmp.GetHicon())
            End Using
        End Function
    End Class
End Namespace
