' A plain stand-in for the Windows print system (System.Printing), written from the project's calls:
' a print ticket that holds its settings and reads and writes them as a small XML document.

Imports System.IO
Imports System.Xml

''' <summary>
''' Holds four nullable settings and writes them under a PrintTicket root, one element for each
''' setting that has a value. The real System.Printing class uses Print Schema XML instead, so a
''' ticket streamed from the real print system fails this constructor's root-name check.
''' </summary>
Public Class PrintTicket
    Public Property OutputColor As Nullable(Of OutputColor)
    Public Property Duplexing As Nullable(Of Duplexing)
    Public Property PageOrientation As Nullable(Of PageOrientation)
    Public Property Stapling As Nullable(Of Stapling)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Reads a ticket written by GetXmlStream; a stream that is no such XML throws.
    ''' </summary>
    Public Sub New(xmlStream As Stream)
        Dim doc As New XmlDocument()
        doc.Load(xmlStream)
        If doc.DocumentElement Is Nothing OrElse doc.DocumentElement.Name <> "PrintTicket" Then
            Throw New FormatException("The stream holds no PrintTicket.")
        End If
        For Each node As XmlNode In doc.DocumentElement.ChildNodes
            Select Case node.Name
                Case "OutputColor" : OutputColor = CType([Enum].Parse(GetType(OutputColor), node.InnerText), OutputColor)
                Case "Duplexing" : Duplexing = CType([Enum].Parse(GetType(Duplexing), node.InnerText), Duplexing)
                Case "PageOrientation" : PageOrientation = CType([Enum].Parse(GetType(PageOrientation), node.InnerText), PageOrientation)
                Case "Stapling" : Stapling = CType([Enum].Parse(GetType(Stapling), node.InnerText), Stapling)
            End Select
        Next
    End Sub

    Public Function GetXmlStream() As MemoryStream
        Dim doc As New XmlDocument()
        Dim root As XmlElement = doc.CreateElement("PrintTicket")
        doc.AppendChild(root)
        AddSetting(doc, "OutputColor", If(OutputColor.HasValue, OutputColor.Value.ToString(), Nothing))
        AddSetting(doc, "Duplexing", If(Duplexing.HasValue, Duplexing.Value.ToString(), Nothing))
        AddSetting(doc, "PageOrientation", If(PageOrientation.HasValue, PageOrientation.Value.ToString(), Nothing))
        AddSetting(doc, "Stapling", If(Stapling.HasValue, Stapling.Value.ToString(), Nothing))
        Dim ms As New MemoryStream()
        doc.Save(ms)
        ms.Position = 0
        Return ms
    End Function

    Private Shared Sub AddSetting(doc As XmlDocument, name As String, value As String)
        If value Is Nothing Then Exit Sub
        Dim el As XmlElement = doc.CreateElement(name)
        el.InnerText = value
        doc.DocumentElement.AppendChild(el)
    End Sub

    Public Function Clone() As PrintTicket
        Return New PrintTicket(GetXmlStream())
    End Function
End Class
