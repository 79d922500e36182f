Imports System.IO
Imports Xunit
Imports WordPrintButtons
Imports Microsoft.Office.Core
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' Stempel.vb on the Word stand-in: the stamp toggle, stamps by name, removing the "#sx#" stamps,
''' hiding the header and footer, and the fold marks. Stempel logs through serialize.mylog, so these
''' tests run in the collection that shares the module state.
''' </summary>
<Collection("WPB module state")>
Public Class StempelTests
    Implements IDisposable

    ''' <summary>
    ''' Unique picture path per test instance, removed in Dispose.
    ''' </summary>
    Private ReadOnly picture As String = Path.Combine(Path.GetTempPath(), "wpbstamp_" & Guid.NewGuid.ToString("N") & ".png")
    Private ReadOnly doc As Word.Document

    Public Sub New()
        serialize.mylog = New logvalues
        ' A real 40×20 PNG, so AddPicture has a file to load.
        Using bmp As New Bitmap(40, 20)
            bmp.Save(picture)
        End Using
        ' A new document per test, so shapes never carry over between tests.
        doc = New Word.Application().Documents.Add()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(picture)
    End Sub

    ''' <summary>
    ''' Stempel finds its shapes by AlternativeText, so each test shape gets the tag in its alt text
    ''' and a starting visibility.
    ''' </summary>
    Private Function Pic(shapes As Word.Shapes, alt As String, Optional visible As MsoTriState = MsoTriState.msoTrue) As Word.Shape
        Dim s As Word.Shape = shapes.AddPicture(picture)
        s.AlternativeText = alt
        s.Visible = visible
        Return s
    End Function

    ''' <summary>
    ''' Only the first section's headers, which the single-section tests use.
    ''' </summary>
    Private ReadOnly Property Header(index As Word.WdHeaderFooterIndex) As Word.HeaderFooter
        Get
            Return doc.Sections(1).Headers(index)
        End Get
    End Property

    <Fact>
    Public Sub StampToggle_HidesThenShowsStampsInBodyAndHeader()
        ' "#st#" counts anywhere in the text and in any case ("Logo #st#…", "#ST#…"), as does
        ' "#sx#". Plain "Logo" is not a stamp, and both calls must leave it alone.
        Dim named = Pic(doc.Shapes, "Logo #st#Geprueft")
        Dim once = Pic(doc.Shapes, "#sx#")
        Dim other = Pic(doc.Shapes, "Logo")
        Dim inHeader = Pic(Header(Word.WdHeaderFooterIndex.wdHeaderFooterFirstPage).Shapes, "#ST#Kopie")

        Stempel.AlleStempelausblenden(doc)
        Assert.Equal({MsoTriState.msoFalse, MsoTriState.msoFalse, MsoTriState.msoTrue, MsoTriState.msoFalse},
                     {named.Visible, once.Visible, other.Visible, inHeader.Visible})

        ' Hiding the non-stamp first shows that the later call to AlleStempelanzeigen does not
        ' make it visible.
        other.Visible = MsoTriState.msoFalse
        Stempel.AlleStempelanzeigen(doc)
        Assert.Equal({MsoTriState.msoTrue, MsoTriState.msoTrue, MsoTriState.msoFalse, MsoTriState.msoTrue},
                     {named.Visible, once.Visible, other.Visible, inHeader.Visible})
    End Sub

    <Fact>
    Public Sub GewStempelein_ShowsOnlyTheNamedStamps()
        ' All start hidden. Names in the comma list match without regard to case ("geprueft"), and
        ' a header stamp is found too. "#sx#Kopie" stays hidden even though "Kopie" is listed.
        Dim geprueft = Pic(doc.Shapes, "Logo #st#Geprueft", MsoTriState.msoFalse)
        Dim entwurf = Pic(doc.Shapes, "#st#Entwurf", MsoTriState.msoFalse)
        Dim once = Pic(doc.Shapes, "#sx#Kopie", MsoTriState.msoFalse)
        Dim kopie = Pic(Header(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Shapes, "#st#Kopie", MsoTriState.msoFalse)

        Stempel.GewStempelein("geprueft,Kopie", doc)

        Assert.Equal({MsoTriState.msoTrue, MsoTriState.msoFalse, MsoTriState.msoFalse, MsoTriState.msoTrue},
                     {geprueft.Visible, entwurf.Visible, once.Visible, kopie.Visible})
    End Sub

    <Fact>
    Public Sub Delmystamps_RemovesEveryBodySxStamp()
        ' "#SX#" counts as well. Only body shapes are removed: "#st#C" and the header's "#sx#"
        ' shape remain.
        Pic(doc.Shapes, "#sx#A")
        Pic(doc.Shapes, "#SX#B")
        Dim kept = Pic(doc.Shapes, "#st#C")
        Pic(doc.Shapes, "#sx#D")
        Dim inHeader = Pic(Header(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Shapes, "#sx#E")

        Stempel.delmystamps(doc)

        Assert.Equal({kept}, doc.Shapes.ToArray)
        Assert.Equal({inHeader}, Header(Word.WdHeaderFooterIndex.wdHeaderFooterPrimary).Shapes.ToArray)
    End Sub

    <Fact>
    Public Sub FusKopfzeilenAusblenden_HidesAndShowsEachHeaderOfEachSection()
        ' A second section, so each call must reach the headers and footers of both sections.
        doc.Sections.Add()

        ' NichtAendern leaves the footers as they are. The second call switches the headers on and
        ' the footers off.
        Stempel.FusKopfzeilenAusblenden(doc, Stempel.KopfFusszeilenoptionen.ZeileAus, Stempel.KopfFusszeilenoptionen.NichtAendern)
        Assert.All(doc.Sections.SelectMany(Function(s) s.Headers), Sub(h) Assert.True(h.Range.Font.Hidden))
        Assert.All(doc.Sections.SelectMany(Function(s) s.Footers), Sub(f) Assert.False(f.Range.Font.Hidden))

        Stempel.FusKopfzeilenAusblenden(doc, Stempel.KopfFusszeilenoptionen.ZeileEin, Stempel.KopfFusszeilenoptionen.ZeileAus)
        Assert.All(doc.Sections.SelectMany(Function(s) s.Headers), Sub(h) Assert.False(h.Range.Font.Hidden))
        Assert.All(doc.Sections.SelectMany(Function(s) s.Footers), Sub(f) Assert.True(f.Range.Font.Hidden))
    End Sub

    <Fact>
    Public Sub FoldMarks_InBody_OnePerPage_ThenRemoved()
        ' With 3 pages, one "#fmo#" mark lands on each of pages 1 to 3. Removing the marks keeps
        ' the stamp.
        doc.PageCount = 3
        Dim stamp = Pic(doc.Shapes, "#st#A")

        Stempel.loeloeFalzmarke(doc, True)
        Assert.Equal({1, 2, 3}, doc.Shapes.Where(Function(s) s.AlternativeText = "#fmo#").Select(Function(s) s.Page).OrderBy(Function(p) p))

        Stempel.loeloeFalzmarke(doc, False)
        Assert.Equal({stamp}, doc.Shapes.ToArray)
    End Sub

    <Fact>
    Public Sub NoDocument_IsLoggedAndNothingThrown()
        ' A missing document is written to the log, and the call returns without an exception.
        Stempel.GewStempelein("A", Nothing)
        Assert.Contains("GewStempelEin: Kein aktives Dokument", serialize.mylog.GetAllMessageAsString)
    End Sub

End Class
