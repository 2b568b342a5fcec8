Imports System.Drawing.Printing

' Printing: the pages of all cases, of chosen cases, the preview, and the print style.
<Collection("UI")>
Public Class PrintTests

    ''' <summary>The blocks (case, kind, first span, last span, first-of-kind) that each page carried.</summary>
    Private Shared Function Pages(ByVal f As frmMain, ByVal print As Action) As List(Of String)
        ' Pages reads the private pr_index table and the pr_index_now position on each PrintPage
        ' event. The rows from done to pr_index_now − 1 are the blocks added on that page. For
        ' example, a first page where pr_index_now moves from 0 to 3 records three blocks.
        Dim result As New List(Of String), done As Integer = 0
        Dim record As PrintPageEventHandler =
            Sub(s, e)
                Dim index(,) As Integer = CType(Field(f, "pr_index"), Integer(,))
                Dim now As Integer = CInt(Field(f, "pr_index_now"))
                Dim page As String = ""
                For k As Integer = done To now - 1
                    page &= String.Format("({0},{1},{2},{3},{4})", index(k, 0), index(k, 1), index(k, 2), index(k, 3), index(k, 4))
                Next
                result.Add(page)
                done = now
            End Sub
        ' The handler is removed after printing, so a later call to Pages does not record the same
        ' pages twice.
        AddHandler f.PrintDocument1.PrintPage, record
        print()
        RemoveHandler f.PrintDocument1.PrintPage, record
        Return result
    End Function

    Private Shared Function PrintAll(ByVal f As frmMain, ByVal item As ToolStripItem) As List(Of String)
        Return Pages(f, Sub()
                            ' The print dialog's OK is queued before the click because the dialog
                            ' is modal.
                            OnDialog(Sub(d) Press(d, "OK"))
                            item.PerformClick()
                        End Sub)
    End Function

    <Fact>
    Public Sub PagesCarryEachCaseInOrderAndShowIt()
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain(DataFile("two_cases.xml"))
                   ' PreviewPrintController draws the pages into images instead of sending them to
                   ' a printer, so their ink can be counted.
                   Dim pc As New PreviewPrintController
                   f.PrintDocument1.PrintController = pc
                   ' Case 1: conditions, one group of load terms for X1-X3 (X2-X3 is "same as
                   ' previous"), stresses, one table of two spans; case 2, the cantilever, likewise.
                   Assert.Equal({"(0,0,0,0,0)(0,1,1,2,1)(0,2,0,0,0)", "(0,3,1,2,1)(1,0,0,0,0)(1,1,1,1,1)", "(1,2,0,0,0)(1,3,1,1,1)"},
                                PrintAll(f, f.btnPrint).ToArray())
                   For Each p As PreviewPageInfo In pc.GetPreviewPageInfo()
                       Dim bmp As Bitmap = CType(p.Image, Bitmap), ink As Integer = 0
                       ' Every fourth pixel in each direction is sampled. Dark samples are
                       ' counted, and more than 300 means the page is not blank.
                       For y As Integer = 0 To bmp.Height - 1 Step 4
                           For x As Integer = 0 To bmp.Width - 1 Step 4
                               If bmp.GetPixel(x, y).GetBrightness() < 0.5 Then ink += 1
                           Next
                       Next
                       Assert.True(ink > 300, "page with little on it: " & ink)
                   Next
                   ' The screen keeps its own case afterwards.
                   Assert.Equal("2スパン", f.txtTitle.Text)
                   Assert.Equal(6.0, dat_f1(0, 0))

                   ' The preview shows the same pages through a controller of its own, not the one
                   ' that the print dialog gave the document, which printing keeps.
                   Dim printing As PrintController = f.PrintDocument1.PrintController, previewing As PrintController = Nothing
                   Dim shown As List(Of String) = Pages(f, Sub()
                                                               OnDialog(Sub(d)
                                                                            ' DoEvents and Refresh let the preview dialog render
                                                                            ' its pages, raising PrintPage, before the
                                                                            ' controller is captured and the dialog is closed.
                                                                            Application.DoEvents()
                                                                            d.Refresh()
                                                                            previewing = f.PrintDocument1.PrintController
                                                                            d.Close()
                                                                        End Sub)
                                                               f.mnuPreview.PerformClick()
                                                           End Sub)
                   ' The preview gives the same three pages as the printout.
                   Assert.Equal(3, shown.Count)
                   Assert.NotSame(printing, previewing)
                   Assert.Same(printing, f.PrintDocument1.PrintController)
                   f.Dispose()
               End Sub)
    End Sub

    ''' <summary>Printed text is of normal weight: it covers about as much as the same text drawn plainly.</summary>
    <Fact>
    Public Sub PrintedTextIsOfNormalWeight()
        ' The ink function draws on a white 400 × 40 bitmap and counts its dark pixels, so the
        ' output of Print_1 and a plain DrawString can be compared.
        Dim fn As New Font(pr_font_name, pr_font_size2), text As String = "B mm D mm 断面 mm dt mm 0000"
        Dim ink = Function(draw As Action(Of Graphics)) As Integer
                      Dim bmp As New Bitmap(400, 40)
                      Using g As Graphics = Graphics.FromImage(bmp)
                          g.Clear(Color.White)
                          draw(g)
                      End Using
                      Return DarkPixels(bmp)
                  End Function
        Dim printed As Integer = ink(Sub(g)
                                         ' These shared values are zeroed before Print_1, so the
                                         ' result does not depend on what an earlier test left in
                                         ' them.
                                         cur_x = 0 : cur_y = 0 : pr_gap = 0
                                         Print_1(g, fn, 0, 0, text)
                                     End Sub)
        Dim plain As Integer = ink(Sub(g) g.DrawString(text, fn, Brushes.Black, 0, 0))
        ' The page's 8 pt is a little larger than the bitmap's, hence the quarter.
        Assert.InRange(printed, plain / 2, plain * 5 / 4)
    End Sub

    <Fact>
    Public Sub ChosenCasesAndThePrintStyleShapeThePrintout()
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain(DataFile("two_cases.xml"))
                   f.PrintDocument1.PrintController = New PreviewPrintController
                   Dim chosen As List(Of String) = Pages(f, Sub()
                                                                OnDialog(Sub(d)
                                                                             ' Selecting only the second entry limits the
                                                                             ' printout to case 1. The inner handler presses OK
                                                                             ' on the print dialog that follows.
                                                                             AllControls(d).OfType(Of ListBox).First().SetSelected(1, True)
                                                                             OnDialog(Sub(p) Press(p, "OK"))
                                                                             Press(d, "OK")
                                                                         End Sub)
                                                                f.mnuPrintData.PerformClick()
                                                            End Sub)
                   Assert.Equal("(1,0,0,0,0)(1,1,1,1,1)(1,2,0,0,0)(1,3,1,1,1)", String.Join("", chosen))

                   ' データごとに改ページ: the second case starts its own page.
                   Dim style = Sub(newPage As Boolean)
                                   OnDialog(Sub(d)
                                                AllControls(d).OfType(Of CheckBox).First().Checked = newPage
                                                Press(d, "OK")
                                            End Sub)
                                   f.mnuPrnStyle.PerformClick()
                               End Sub
                   style(True)
                   Try
                       Dim pages As List(Of String) = PrintAll(f, f.mnuPrint)
                       ' With a new page per case, the printout grows from three pages to four,
                       ' and the third page opens with case 1.
                       Assert.Equal(4, pages.Count)
                       Assert.StartsWith("(1,0,0,0,0)", pages(2))
                   Finally
                       style(False)
                   End Try
                   f.Dispose()
               End Sub)
    End Sub

End Class
