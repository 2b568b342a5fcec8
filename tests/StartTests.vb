' The program's start: its window, a file on the command line, and a calculation entered
' through its own input path.
<Collection("UI")>
Public Class StartTests

    ''' <summary>
    ''' Opening with no file checks the window title, the three tab captions in order, the "1 / 0"
    ''' counter and the default title entry.
    ''' </summary>
    <Fact>
    Public Sub MainWindowOpensEmpty()
        ' Run executes the lambda on the shared STA thread and waits for it; its Finally also
        ' disposes any form left open, so a failed assertion leaves no window behind.
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain()
                   Assert.Equal("無題 - 小梁の設計", f.Text)
                   Assert.Equal({"基本入力", "荷重入力", "計算結果"}, f.TabStage.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray())
                   Assert.Equal("1 / 0", f.lblDataNum.Text)
                   Assert.Equal("新しいデータ", f.cboTitle.Text)
                   f.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub FileOnCommandLineOpensAtItsFirstCase()
        Ui.Run(Sub()
                   ' The file path passed to StartMain plays the part of the command-line
                   ' argument, and the window opens at the first of its two cases.
                   Dim f As frmMain = StartMain(DataFile("two_cases.xml"))
                   Assert.Equal("1 / 2", f.lblDataNum.Text)
                   Assert.Equal("2スパン", f.txtTitle.Text)
                   Assert.Equal(2, f.lvBeamData.Items.Count)
                   Assert.Equal("X1", f.txtAxis0.Text)
                   Assert.Equal(3, f.cboTitle.Items.Count)
                   f.Dispose()
               End Sub)
    End Sub

    ''' <summary>
    ''' Two equal pinned spans of L = 6 m under w = 10 kN/m: the fixed-moment method gives
    ''' wL²/8 = 45 over the middle support, 0 at the ends and 45 − 45/2 = 22.5 at midspan.
    ''' </summary>
    <Fact>
    Public Sub TwoSpanUniformLoadGivesMechanicsMoments()
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain()
                   ' Each array adds one beam row, and its first value, 6, is the span L from the
                   ' summary.
                   AddBeams(f, {6, 300, 600, 1}, {6, 300, 600, 1})
                   SetSpanWeight(f, 0, 10)
                   SetSpanWeight(f, 1, 10)
                   f.btnCalc.PerformClick()
                   Assert.Equal("", f.lblWarning.Text)
                   ' err_num and dat_f1 are the program's globals, read directly after the
                   ' calculation; Abs is used for the support moment because the test does not fix
                   ' its sign.
                   Assert.Equal(0, err_num)
                   Assert.Equal(0.0, dat_f1(0, 10), 3)
                   Assert.Equal(22.5, dat_f1(0, 11), 3)
                   Assert.Equal(45.0, Math.Abs(dat_f1(0, 12)), 3)
                   Assert.Equal(45.0, Math.Abs(dat_f1(1, 10)), 3)
                   ' The grid cell shows the 45 kN·m support moment rounded to "45".
                   Assert.Equal("45", Cell(f, 0, 3))
                   ' The moment diagram is drawn for a result, and not for an error.
                   Assert.True(Ink(f.picMoment) > 50)
                   ' A second calculation after changing cboSpan on the first tab must report the
                   ' L error and leave picMoment blank, so the diagram from the first run is not
                   ' kept.
                   f.TabStage.SelectedIndex = 0
                   f.cboSpan.SelectedIndex = 2
                   f.btnCalc.PerformClick()
                   Assert.Equal("Lの値に誤りがある", f.lblWarning.Text)
                   Assert.Equal(0, Ink(f.picMoment))
                   f.Dispose()
               End Sub)
    End Sub

    ''' <summary>計算 made while 計算結果 is shown puts its numbers on the screen at once.</summary>
    <Fact>
    Public Sub ResultsGridShowsTheCalculationAtOnce()
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain(DataFile("two_cases.xml"))
                   f.TabStage.SelectedIndex = 2
                   ' DoEvents lets the tab change paint before the empty grid is sampled as a
                   ' baseline.
                   Application.DoEvents()
                   Dim empty As Integer = Ink(f.DataGridRes, True)
                   f.btnCalc.PerformClick()
                   Application.DoEvents()
                   ' A margin of 100 dark pixels over the baseline shows that the figures were
                   ' painted without switching tabs.
                   Assert.True(Ink(f.DataGridRes, True) > empty + 100)
                   f.Dispose()
               End Sub)
    End Sub

    ''' <summary>Dark pixels of the control as it paints itself, or as the screen shows it.</summary>
    Private Shared Function Ink(ByVal c As Control, Optional ByVal shown As Boolean = False) As Integer
        Dim bmp As New Bitmap(c.Width, c.Height)
        If shown Then
            ' Copying from the screen records what was actually painted, so the control must be
            ' visible and uncovered.
            Graphics.FromImage(bmp).CopyFromScreen(c.PointToScreen(Point.Empty), Point.Empty, c.Size)
        Else
            ' DrawToBitmap makes the control paint itself off-screen, whether or not it is shown.
            c.DrawToBitmap(bmp, New Rectangle(0, 0, c.Width, c.Height))
        End If
        Return DarkPixels(bmp)
    End Function

    <Fact>
    Public Sub BeamRowIsEditedInItsDialog()
        Dim warned As String = ""
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain()
                   AddBeams(f, {6, 300, 600, 1}, {5, 300, 600, 1})
                   ' The first click has no row selected, so the message box it raises is answered
                   ' with OK and its text is kept for the check after Run.
                   OnDialog(Sub(m)
                                warned = MessageText(m)
                                Press(m, "OK")
                            End Sub)
                   ClickLink(f.LinkUpdate)
                   f.lvBeamData.Items(1).Selected = True
                   OnDialog(Sub(d)
                                Dim fb As frmInputBeam = CType(d, frmInputBeam)
                                Activate(fb)
                                ' The dialog shows the selected second row, whose span is 5.
                                Assert.Equal("5", fb.txtDatf0.Text)
                                Assert.Equal("完了", fb.btnOk.Text)
                                fb.txtDatf0.Text = "4.5"
                                fb.txtDatf2.Text = "550"
                                fb.btnOk.PerformClick()
                            End Sub)
                   ClickLink(f.LinkUpdate)
                   ' The list shows lengths with two decimals and leading spaces, and the first
                   ' row stays unchanged.
                   Assert.Equal("  4.50", f.lvBeamData.Items(1).SubItems(1).Text)
                   Assert.Equal("  550", f.lvBeamData.Items(1).SubItems(3).Text)
                   Assert.Equal("  6.00", f.lvBeamData.Items(0).SubItems(1).Text)
                   f.Dispose()
               End Sub)
        ' warned is set on the UI thread, and it is read only after Run has waited for the step to
        ' end.
        Assert.Contains("選択", warned)
    End Sub

End Class
