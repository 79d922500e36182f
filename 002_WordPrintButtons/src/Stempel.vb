' Shows, hides and deletes picture "stamps" in a Word document, hides header and footer text, and
' adds or removes fold marks. Everything is found through markers in a shape's alternative text.
' "#st#" and "#sx#" tag stamp pictures, and "#fmo#" tags fold-mark canvases. The show, hide and
' delete routines find shapes only by these tags. The stamp routines walk the document's body
' shapes and then the shapes of every header of every section. The delete loops restart their scan
' after each removal. Each public routine first checks the document reference and logs through
' mylog instead of throwing.
Imports System.Security.AccessControl
Imports Microsoft
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports Microsoft.Office.Core
Imports System.Printing

Module Stempel
#Region "Grundfunktionen"


	''' <summary>
	''' Alle genannten Stempel anzeigen
	''' </summary>
	''' <param name="aktivestempel">kommagetrennte Liste der gewünschten Stempel</param>
	''' <paramname="WordDoc">Referenz Offenes Dokument</param>
	Public Sub GewStempelein(ByRef aktivestempel As String, ByRef WordDoc As Word.Document)

		' The list is split on commas only and entries are not trimmed, so "Kopie, Original"
		' yields " Original" with a leading space, which will not match "Original".
		Dim sext1 As String() = Split(aktivestempel, ",") 'als Feld
		Dim Suchtext As String
		Dim myShape As Word.Shape
		Dim mySection As Word.Section
		Dim myheadfoot As Word.HeaderFooter
		Dim i, s As Integer

		Try
			If WordDoc Is Nothing Then
				mylog.AddLogData("GewStempelEin:", "Kein aktives Dokument")
				Exit Sub
			End If
		Catch ex As Exception
			mylog.AddLogData("GewStempelEin:", "Kein aktives Dokument", True)
			Exit Sub
		End Try

		Try

			' First pass covers the shapes in the document body; only pictures are considered, so
			' tagged shapes of other types are never shown.
			For Each myShape In WordDoc.Shapes

				If myShape.Type = Microsoft.Office.Core.MsoShapeType.msoPicture Then
					' InStr is called without a compare argument here, so whether "#st#" matches
					' case-insensitively follows the project's Option Compare setting.
					s = InStr(1, myShape.AlternativeText, "#st#")
					If s > 0 Then
						' The stamp name is everything after the tag, e.g. alternative text
						' "Bild#st#Kopie" gives s = 5 and Suchtext = "Kopie".
						Suchtext = Mid(myShape.AlternativeText, s + 4)
						For i = 0 To UBound(sext1)
							' Names are compared in upper case, so "Kopie" matches "KOPIE". Shapes
							' whose name is not in the list keep their current visibility, so
							' hiding all stamps first is what makes the selection exclusive.
							If UCase(Suchtext) = UCase(sext1(i)) Then
								myShape.Visible = Microsoft.Office.Core.MsoTriState.msoTrue
							End If
						Next
					End If
				End If
			Next

			' Second pass repeats the same matching for header shapes of every section; footers
			' are not visited.
			For Each mySection In WordDoc.Sections
				For Each myheadfoot In mySection.Headers
					For Each myShape In myheadfoot.Shapes

						If myShape.Type = Microsoft.Office.Core.MsoShapeType.msoPicture Then
							s = InStr(1, myShape.AlternativeText, "#st#")
							If s > 0 Then
								Suchtext = Mid(myShape.AlternativeText, s + 4)
								For i = 0 To UBound(sext1)
									If UCase(Suchtext) = UCase(sext1(i)) Then
										myShape.Visible = Microsoft.Office.Core.MsoTriState.msoTrue
									End If
								Next
							End If
						End If
					Next
				Next
			Next


		Catch ex As Exception
			mylog.AddLogData("GewStempelEin:", ex.Message, True)
		End Try

	End Sub

	''' <summary>
	''' Alle Stempel und Texte anzeigen
	''' </summary>
	''' <paramname="WordDoc">Referenz Offenes Dokument</param>
	Public Sub AlleStempelanzeigen(ByRef WordDoc As Word.Document)
		Dim myShape As Word.Shape
		Dim mySection As Word.Section
		Dim myheadfoot As Word.HeaderFooter

		Try
			If WordDoc Is Nothing Then
				mylog.AddLogData("AlleStempelanzeigen:", "Kein aktives Dokument")
				Exit Sub
			End If
		Catch ex As Exception
			mylog.AddLogData("AlleStempelanzeigen:", "Kein aktives Dokument", True)
			Exit Sub
		End Try

		Try
			For Each myShape In WordDoc.Shapes
				If myShape.Type = Microsoft.Office.Core.MsoShapeType.msoPicture Then
					' Both tag kinds are shown here, unlike GewStempelein, which only looks at
					' "#st#" pictures.
					If InStr(1, myShape.AlternativeText, "#st#", vbTextCompare) > 0 Then
						myShape.Visible = Microsoft.Office.Core.MsoTriState.msoTrue
					End If
					If InStr(1, myShape.AlternativeText, "#sx#", vbTextCompare) > 0 Then
						myShape.Visible = Microsoft.Office.Core.MsoTriState.msoTrue
					End If
				End If
			Next

			For Each mySection In WordDoc.Sections
				For Each myheadfoot In mySection.Headers
					For Each myShape In myheadfoot.Shapes
						If myShape.Type = Microsoft.Office.Core.MsoShapeType.msoPicture Then
							' The literal 1 is the same text (case-insensitive) comparison as
							' vbTextCompare above.
							If InStr(1, myShape.AlternativeText, "#st#", 1) > 0 Then
								myShape.Visible = Microsoft.Office.Core.MsoTriState.msoTrue
							End If
							If InStr(1, myShape.AlternativeText, "#sx#", 1) > 0 Then
								myShape.Visible = Microsoft.Office.Core.MsoTriState.msoTrue
							End If
						End If
					Next
				Next
			Next

		Catch ex As Exception
			mylog.AddLogData("AlleStempelanzeigen:", "001 My.Settings.useapi", True)
		End Try

	End Sub

	''' <summary>
	''' Alle Stempel ausblenden
	''' </summary>
	''' <paramname="WordDoc">Referenz Offenes Dokument</param>
	Public Sub AlleStempelausblenden(ByRef WordDoc As Word.Document)
		Dim myShape As Word.Shape
		Dim mySection As Word.Section
		Dim myheadfoot As Word.HeaderFooter

		Try
			If WordDoc Is Nothing Then
				mylog.AddLogData("AlleStempelanzeigen:", "Kein aktives Dokument")
				Exit Sub
			End If
		Catch ex As Exception
			mylog.AddLogData("AlleStempelanzeigen:", "Kein aktives Dokument", True)
			Exit Sub
		End Try

		Try

			' Mirror image of AlleStempelanzeigen: the same shapes are selected, but visibility is
			' set to msoFalse.
			For Each myShape In WordDoc.Shapes
				If myShape.Type = Microsoft.Office.Core.MsoShapeType.msoPicture Then
					If InStr(1, myShape.AlternativeText, "#st#", vbTextCompare) > 0 Then
						myShape.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
					End If
					If InStr(1, myShape.AlternativeText, "#sx#", vbTextCompare) > 0 Then
						myShape.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
					End If
				End If
			Next

			For Each mySection In WordDoc.Sections
				For Each myheadfoot In mySection.Headers
					For Each myShape In myheadfoot.Shapes
						If myShape.Type = Microsoft.Office.Core.MsoShapeType.msoPicture Then
							If InStr(1, myShape.AlternativeText, "#st#", 1) > 0 Then
								myShape.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
							End If
							If InStr(1, myShape.AlternativeText, "#sx#", 1) > 0 Then
								myShape.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
							End If
						End If
					Next
				Next
			Next

		Catch ex As Exception
			mylog.AddLogData("AlleStempelAusblenden:", ex.Message, True)
		End Try

	End Sub

	Public Sub delmystamps(ByRef WordDoc As Word.Document)
		Dim myShape As Word.Shape
		Dim i As Long
		Try

			If WordDoc Is Nothing Then
				mylog.AddLogData("DelMyStamps:", "Kein aktives Dokument")
				Exit Sub
			End If
		Catch ex As Exception
			mylog.AddLogData("DelMyStamps:", "Kein aktives Dokument", True)
			Exit Sub
		End Try

		Try

			' Deleting a shape changes WordDoc.Shapes while it is being enumerated, so after each
			' delete Continue Do restarts the For Each from the first shape. Exit Do is reached
			' only after a full pass finds no tagged picture left.
			Do
				For Each myShape In WordDoc.Shapes

					If myShape.Type = Microsoft.Office.Core.MsoShapeType.msoPicture Then

						' Only "#sx#" pictures in the document body are deleted; "#st#" stamps and
						' header shapes are kept.
						If InStr(1, myShape.AlternativeText, "#sx#", vbTextCompare) > 0 Then
							For i = 1L To 3L
							Next i
							myShape.Delete()
							Continue Do
						End If

					End If
				Next
				Exit Do
			Loop
		Catch ex As Exception
			mylog.AddLogData("DelMyStamps:", ex.Message, True)
		End Try

	End Sub

	''' <summary>
	''' Per-part choice for FusKopfzeilenAusblenden: NichtAendern leaves the part untouched,
	''' ZeileAus hides its text and ZeileEin makes it visible again.
	''' </summary>
	Friend Enum KopfFusszeilenoptionen
		NichtAendern
		ZeileAus
		ZeileEin
	End Enum

	Public Sub FusKopfzeilenAusblenden(ByRef WordDoc As Word.Document, KopfAusblenden As KopfFusszeilenoptionen, Fußausblenden As KopfFusszeilenoptionen)

		' When both parts are to stay unchanged there is nothing to do, so the routine returns
		' before even checking the document.
		If KopfAusblenden = KopfFusszeilenoptionen.NichtAendern And Fußausblenden = KopfFusszeilenoptionen.NichtAendern Then Exit Sub

		Dim mySection As Word.Section
		Dim header As Word.HeaderFooter
		Dim footer As Word.HeaderFooter


		Try
			If WordDoc Is Nothing Then
				mylog.AddLogData("KopfzeilenAusblenden:", "Kein aktives Dokument")
				Exit Sub
			End If
		Catch ex As Exception
			mylog.AddLogData("KopfzeilenAusblenden:", "Kein aktives Dokument", True)
			Exit Sub
		End Try

		Try
			For Each mySection In WordDoc.Sections
				'Kopfzeile
				If KopfAusblenden <> KopfFusszeilenoptionen.NichtAendern Then
					For Each header In mySection.Headers
						' The three Case branches cover the even-page, first-page and primary
						' header and apply the same assignment to each.
						If header.IsHeader = True Then
							Select Case header.Index
								Case Word.WdHeaderFooterIndex.wdHeaderFooterEvenPages
									' The comparison yields True only for ZeileAus, so ZeileEin
									' writes False and unhides text that was hidden earlier.
									header.Range.Font.Hidden = (KopfAusblenden = KopfFusszeilenoptionen.ZeileAus)
								Case Word.WdHeaderFooterIndex.wdHeaderFooterFirstPage
									header.Range.Font.Hidden = (KopfAusblenden = KopfFusszeilenoptionen.ZeileAus)
								Case Word.WdHeaderFooterIndex.wdHeaderFooterPrimary
									header.Range.Font.Hidden = (KopfAusblenden = KopfFusszeilenoptionen.ZeileAus)
							End Select
						End If
					Next
				End If
				'Fusszeile
				If Fußausblenden <> KopfFusszeilenoptionen.NichtAendern Then
					' Footers are handled like headers, using the separate footer option.
					For Each footer In mySection.Footers
						If footer.IsHeader = False Then
							Select Case footer.Index
								Case Word.WdHeaderFooterIndex.wdHeaderFooterEvenPages
									footer.Range.Font.Hidden = (Fußausblenden = KopfFusszeilenoptionen.ZeileAus)
								Case Word.WdHeaderFooterIndex.wdHeaderFooterFirstPage
									footer.Range.Font.Hidden = (Fußausblenden = KopfFusszeilenoptionen.ZeileAus)
								Case Word.WdHeaderFooterIndex.wdHeaderFooterPrimary
									footer.Range.Font.Hidden = (Fußausblenden = KopfFusszeilenoptionen.ZeileAus)
							End Select
						End If
					Next
				End If
			Next

		Catch ex As Exception
			mylog.AddLogData("Kopf Fusszeilen ausblenden:", ex.Message, True)
		End Try
	End Sub

	''' <summary>
	''' Alle Falzlinien löschen
	''' </summary>
	''' <param name="ausblenden"></param>
	Public Sub loeloeFalzmarke(ByRef WordDoc As Word.Document, ByVal ausblenden As Boolean)
		Dim myShape As Word.Shape
		Dim sel As Object

		Try
			If WordDoc Is Nothing Then
				mylog.AddLogData("KopfzeielenAusblenden:", "Kein aktives Dokument")
				Exit Sub
			End If
		Catch ex As Exception
			mylog.AddLogData("KopfzeielenAusblenden:", "Kein aktives Dokument", True)
			Exit Sub
		End Try


		Try
			' After this inversion the check below is True when the caller passed True. Passing
			' True therefore adds fold marks on every page, and passing False removes them.
			ausblenden = Not ausblenden

			If Not ausblenden Then '= wenn NICHT ausblenden
				Dim i As Long
				Dim lPages As Long
				' One canvas is created per page as counted by Word's page statistic.
				lPages = WordDoc.ComputeStatistics(WdStatistic.wdStatisticPages)
				For i = 1 To lPages Step 1
					sel = CObj(WordDoc).Selection
					sel.GoTo(What:=Word.WdGoToItem.wdGoToPage, Which:=Word.WdGoToDirection.wdGoToFirst, Count:=i)
					' The canvas is 20 points wide and 600 tall, placed 5 points from the left and
					' 300 from the top. Because its position is then made relative to the page,
					' these numbers are page coordinates.
					myShape = WordDoc.Shapes.AddCanvas(5.0, 300.0, 20.0, 600.0)
					myShape.AlternativeText = "#fmo#"
					myShape.WrapFormat.Type = Word.WdWrapType.wdWrapNone
					myShape.RelativeHorizontalPosition = Word.WdRelativeHorizontalPosition.wdRelativeHorizontalPositionPage
					myShape.RelativeVerticalPosition = Word.WdRelativeVerticalPosition.wdRelativeVerticalPositionPage
					' A failure to change the stacking order is only logged; the canvas still
					' receives its lines.
					Try
						myShape.ZOrder(Microsoft.Office.Core.MsoZOrderCmd.msoSendToBack)
						myShape.ZOrder(Microsoft.Office.Core.MsoZOrderCmd.msoSendBehindText)
					Catch ex As Exception
						mylog.AddLogData("Doinsertstamp:", "Zorder" & ex.Message, True)
					End Try
					' Two short horizontal ticks from x 5 to 15 inside the canvas, at y 1 and y
					' 500. With the canvas top at 300 they sit at 301 and 800 points from the top
					' of the page.
					myShape.CanvasItems.AddLine(5.0, 1.0, 15.0, 1.0)
					myShape.CanvasItems.AddLine(5.0, 500.0, 15.0, 500.0)
					myShape = Nothing
				Next i
			Else
				' Removal deletes every canvas whose alternative text contains "#fmo#". It
				' restarts the scan after each delete, for the same reason as in delmystamps.
				Do
					For Each myShape In WordDoc.Shapes
						If myShape.Type = Microsoft.Office.Core.MsoShapeType.msoCanvas Then
							If InStr(1, myShape.AlternativeText, "#fmo#", vbTextCompare) > 0 Then
								myShape.Delete()
								Continue Do
							End If
						End If
					Next
					Exit Do
				Loop
			End If

		Catch ex As Exception

		End Try

	End Sub

	''' <summary>
	''' Insert FalzmarkeFalzmarkeFalzmarke
	''' </summary>
	''' <param name="XHeader">referenz</param>
	''' <param name="ausblenden">toggle
	'''True = ausblenden
	'''False = einblenden
	'''</param>

	Public Sub loeloeInsertFalzmarke(ByVal XHeader As Word.HeaderFooter, ByVal ausblenden As Boolean)
		Dim myShape As Word.Shape

		' Same inversion as in loeloeFalzmarke: a canvas is added only when the caller passes
		' True.
		ausblenden = Not ausblenden

		If Not ausblenden Then '= wenn NICHT ausblenden

			' The canvas is added to the given header's shapes with the same geometry as in
			' loeloeFalzmarke, but it is also set visible explicitly.
			myShape = XHeader.Shapes.AddCanvas(5.0, 300.0, 20.0, 600.0)
			myShape.AlternativeText = "#fmo#"
			myShape.Visible = True
			myShape.WrapFormat.Type = Word.WdWrapType.wdWrapNone
			myShape.RelativeHorizontalPosition = Word.WdRelativeHorizontalPosition.wdRelativeHorizontalPositionPage
			myShape.RelativeVerticalPosition = Word.WdRelativeVerticalPosition.wdRelativeVerticalPositionPage
			Try
			Catch ex As Exception
				mylog.AddLogData("Doinsertstamp:", "Zorder" & ex.Message, True)
			End Try
			myShape.CanvasItems.AddLine(5.0, 1.0, 15.0, 1.0)
			myShape.CanvasItems.AddLine(5.0, 500.0, 15.0, 500.0)
			myShape = Nothing




		Else

		End If

	End Sub


	Public Sub loloeInsertFalzmarkeFalzmarke(ByRef WordDoc As Word.Document, ByVal ausblenden As Boolean)
		Dim mySection As Word.Section
		Dim myheadfoot As Word.HeaderFooter


		Try
			If WordDoc Is Nothing Then
				mylog.AddLogData("KopfzeielenAusblenden:", "Kein aktives Dokument")
				Exit Sub
			End If
		Catch ex As Exception
			mylog.AddLogData("KopfzeielenAusblenden:", "Kein aktives Dokument", True)
			Exit Sub
		End Try


		Try

			' Visits the even-page, first-page and primary header of every section and passes the
			' caller's flag through to InsertFalzmarke unchanged. With True, each section can
			' therefore receive up to three canvases.
			For Each mySection In WordDoc.Sections
				For Each myheadfoot In mySection.Headers
					If myheadfoot.IsHeader = True Then

						Select Case myheadfoot.Index

							Case Word.WdHeaderFooterIndex.wdHeaderFooterEvenPages

								InsertFalzmarke(myheadfoot, ausblenden)

							Case Word.WdHeaderFooterIndex.wdHeaderFooterFirstPage

								InsertFalzmarke(myheadfoot, ausblenden)

							Case Word.WdHeaderFooterIndex.wdHeaderFooterPrimary

								InsertFalzmarke(myheadfoot, ausblenden)

						End Select
					End If
				Next
			Next

		Catch ex As Exception
			mylog.AddLogData("AlleStempelAusblenden:", ex.Message, True)
		End Try
	End Sub

	''' <summary>
	''' Adds one fold-mark canvas to a single header. With the inversion, a canvas is created only
	''' when ausblenden is True, and for False the routine changes nothing.
	''' </summary>
	Public Sub InsertFalzmarke(ByVal XHeader As Word.HeaderFooter, ByVal ausblenden As Boolean)
		Dim myShape As Word.Shape

		ausblenden = Not ausblenden

		If Not ausblenden Then '= wenn NICHT ausblenden

			' The geometry and tag match loeloeFalzmarke, so the "#fmo#" removal loop there
			' recognizes these canvases only where it scans them, which is the document body.
			myShape = XHeader.Shapes.AddCanvas(5.0, 300.0, 20.0, 600.0)
			myShape.AlternativeText = "#fmo#"
			myShape.WrapFormat.Type = Word.WdWrapType.wdWrapNone
			myShape.RelativeHorizontalPosition = Word.WdRelativeHorizontalPosition.wdRelativeHorizontalPositionPage
			myShape.RelativeVerticalPosition = Word.WdRelativeVerticalPosition.wdRelativeVerticalPositionPage
			Try
				myShape.ZOrder(Microsoft.Office.Core.MsoZOrderCmd.msoSendToBack)
				myShape.ZOrder(Microsoft.Office.Core.MsoZOrderCmd.msoSendBehindText)
			Catch ex As Exception
				mylog.AddLogData("Doinsertstamp:", "Zorder" & ex.Message, True)
			End Try
			myShape.CanvasItems.AddLine(5.0, 1.0, 15.0, 1.0)
			myShape.CanvasItems.AddLine(5.0, 500.0, 15.0, 500.0)
			myShape = Nothing




		Else

		End If

	End Sub


#End Region

End Module
