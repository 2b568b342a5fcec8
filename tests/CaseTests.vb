' The design cases of a file: calculation, 確定, moving between cases, duplicate, copy, delete
' and sort.
<Collection("UI")>
Public Class CaseTests

    ''' <summary>
    ''' ThreeCases stores three cases and leaves the empty new case on the screen, so the counter
    ''' reads "4 / 3". A has two beams, B has one and C has three, and these counts are what the
    ''' beam-list checks below look for. The last store goes through mnuPutData rather than
    ''' btnPutData, so both ways of storing a case are exercised.
    ''' </summary>
    Private Shared Sub ThreeCases(ByVal f As frmMain)
        EnterCase(f, "A", 10, {6, 300, 600, 1}, {6, 300, 600, 1})
        f.btnPutData.PerformClick()
        EnterCase(f, "B", 10, {4, 300, 600, 1})
        f.btnPutData.PerformClick()
        EnterCase(f, "C", 5, {5, 300, 500, 1}, {5, 300, 500, 1}, {5, 300, 500, 1})
        f.mnuPutData.PerformClick()
    End Sub

    ''' <summary>
    ''' Every navigation step below is judged by this pair: the counter label, as position / stored
    ''' count, and the title box.
    ''' </summary>
    Private Shared Sub Shows(ByVal f As frmMain, ByVal num As String, ByVal name As String)
        Assert.Equal(num, f.lblDataNum.Text)
        Assert.Equal(name, f.txtTitle.Text)
    End Sub

    <Fact>
    Public Sub CalculationShowsResultsOrErrorAndKeepsThemWithTheCase()
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain()
                   EnterCase(f, "A", 10, {6, 300, 600, 1}, {6, 300, 600, 1})
                   ' Row 0, column 3 of the result grid for case A is checked again at the end,
                   ' after moving back to A, to show that results are stored with their case and
                   ' not only drawn.
                   Assert.Equal("45", Cell(f, 0, 3))
                   f.btnPutData.PerformClick()
                   ' The next case starts empty.
                   Assert.Equal("", Cell(f, 0, 3))
                   ' Zeros in dat_f1 for span 1 show that the arrays behind the screen were
                   ' cleared as well as the grid.
                   Assert.Equal(0.0, dat_f1(1, 3))
                   Assert.Equal(0.0, dat_f1(1, 0))

                   ' Two spans with one beam: the second span has no length.
                   f.txtTitle.Text = "L=0"
                   AddBeams(f, {6, 300, 600, 1})
                   ' Choosing two spans after adding one beam is what leaves the second span
                   ' without a length.
                   f.cboSpan.SelectedIndex = 1
                   f.mnuCalc.PerformClick()
                   Assert.Equal("Lの値に誤りがある", f.lblWarning.Text)
                   ' The warning is stored with this second case, so it must come back when the
                   ' case is reopened.
                   f.btnPutData.PerformClick()

                   f.btnBefore.PerformClick()
                   Shows(f, "2 / 2", "L=0")
                   Assert.Equal("Lの値に誤りがある", f.lblWarning.Text)
                   ' Case A was calculated without an error, so moving to it must clear the
                   ' warning and restore its 45.
                   f.btnBefore.PerformClick()
                   Shows(f, "1 / 2", "A")
                   Assert.Equal("", f.lblWarning.Text)
                   Assert.Equal("45", Cell(f, 0, 3))
                   f.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub EveryControlMovesToTheCaseThatTheCounterNames()
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain()
                   ThreeCases(f)
                   ' Position 4 of 3 is the new case past the stored ones, and 新しいデータ is its entry
                   ' in the title list.
                   Shows(f, "4 / 3", "")
                   Assert.Equal({"A", "B", "C", "新しいデータ"}, f.cboTitle.Items.Cast(Of String).ToArray())
                   f.btnBefore.PerformClick()
                   Shows(f, "3 / 3", "C")
                   Assert.Equal(3, f.lvBeamData.Items.Count)
                   ' Next stops at the last stored case. The new case is reached only through
                   ' btnNewData, mnuNewData or the title list.
                   Assert.False(f.btnNext.Enabled)
                   f.mnuBeforeData.PerformClick()
                   Shows(f, "2 / 3", "B")
                   f.btnNext.PerformClick()
                   Shows(f, "3 / 3", "C")
                   f.cboTitle.SelectedIndex = 0
                   Shows(f, "1 / 3", "A")
                   ' Before is disabled on case 1.
                   Assert.False(f.btnBefore.Enabled)
                   f.mnuNextData.PerformClick()
                   Shows(f, "2 / 3", "B")
                   ' The new case comes back as it was left; an empty title is kept as 無題.
                   f.btnNewData.PerformClick()
                   Shows(f, "4 / 3", "無題")
                   ' Picking a stored case and then mnuNewData must return to the same new case,
                   ' still titled 無題, while the list names it 新しいデータ.
                   f.cboTitle.SelectedIndex = 2
                   f.mnuNewData.PerformClick()
                   Shows(f, "4 / 3", "無題")
                   Assert.Equal("新しいデータ", f.cboTitle.Text)

                   ' An edit of a stored case is kept when moving away, and marks the file changed.
                   f.cboTitle.SelectedIndex = 1
                   f.txtTitle.Text = "B2"
                   ' Moving away and back is what stores the edit. The list entry at index 1 is
                   ' renamed with it, and the private DataChanged field, read through Field, turns
                   ' non-zero.
                   f.btnNext.PerformClick()
                   f.btnBefore.PerformClick()
                   Shows(f, "2 / 3", "B2")
                   Assert.Equal("B2", f.cboTitle.Items(1))
                   Assert.NotEqual(0, Field(f, "DataChanged"))
                   f.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub DuplicateCopyDeleteAndSortWorkOnTheStoredCases()
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain()
                   ThreeCases(f)
                   ' Duplicating on the new case fills it with the contents of case 3, C and its
                   ' three beams, but stores nothing: the counter stays at 4 / 3.
                   f.btnDuplicate.PerformClick()
                   Shows(f, "4 / 3", "C")
                   Assert.Equal(3, f.lvBeamData.Items.Count)

                   ' The handler is queued before the click because the copy dialog is modal.
                   ' Index 0 picks A, so the new case takes A's title and two beams, again without
                   ' storing.
                   OnDialog(Sub(d)
                                AllControls(d).OfType(Of ListBox).First().SelectedIndex = 0
                                Press(d, "OK")
                            End Sub)
                   f.mnuCopyData.PerformClick()
                   Shows(f, "4 / 3", "A")
                   Assert.Equal(2, f.lvBeamData.Items.Count)

                   ' Deleting from a stored case leaves the new case on the screen, ready for 確定.
                   f.btnBefore.PerformClick()
                   OnDialog(Sub(d)
                                ' SetSelected marks B, the second entry. The inner handler answers
                                ' the confirmation box that appears after the outer OK.
                                AllControls(d).OfType(Of ListBox).First().SetSelected(1, True)
                                OnDialog(Sub(m) Press(m, "OK"))
                                Press(d, "OK")
                            End Sub)
                   f.mnuDeleteData.PerformClick()
                   ' With B gone, two cases remain, and the screen sits at position 3, the new
                   ' case.
                   Assert.Equal("3 / 2", f.lblDataNum.Text)
                   Assert.Equal({"A", "C", "新しいデータ"}, f.cboTitle.Items.Cast(Of String).ToArray())
                   Assert.True(f.btnPutData.Enabled And f.mnuPutData.Enabled)
                   Assert.False(f.btnNext.Enabled)

                   OnDialog(Sub(d)
                                ' Selecting C, at index 1, and pressing 上へ once puts it above A.
                                AllControls(d).OfType(Of ListBox).First().SelectedIndex = 1
                                Press(d, "上へ")
                                Press(d, "OK")
                            End Sub)
                   f.mnuSortData.PerformClick()
                   Assert.Equal({"C", "A", "新しいデータ"}, f.cboTitle.Items.Cast(Of String).ToArray())
                   f.btnBefore.PerformClick()
                   Shows(f, "2 / 2", "A")
                   ' The beam counts follow the titles, 2 for A and 3 for C, so sorting moves
                   ' whole cases and not just their names.
                   Assert.Equal(2, f.lvBeamData.Items.Count)
                   f.btnBefore.PerformClick()
                   Shows(f, "1 / 2", "C")
                   Assert.Equal(3, f.lvBeamData.Items.Count)
                   f.Dispose()
               End Sub)
    End Sub

    ''' <summary>
    ''' Short-term shear takes the stirrups' own grade: SD390 stirrups carry more than SD295 ones,
    ''' and a stirrup size past the grade table (D22) calculates.
    ''' </summary>
    <Fact>
    Public Sub ShortTermShearTakesTheStirrupGrade()
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain()
                   ' ratio sets the load choice, the stirrup grade index and the stirrup size
                   ' index on the first tab. It calculates, requires err_num to be 0 and returns
                   ' dat_f1(0, 21).
                   Dim ratio = Function(grade As Integer, size As Integer) As Double
                                   f.TabStage.SelectedIndex = 0
                                   f.cboLoad.SelectedIndex = 1
                                   f.cboBarMat2.SelectedIndex = grade
                                   f.cboBar2.SelectedIndex = size
                                   f.btnCalc.PerformClick()
                                   Assert.Equal(0, err_num)
                                   Return dat_f1(0, 21)
                               End Function
                   EnterCase(f, "短期", 60, {6, 300, 600, 1})
                   ' Stirrups of a higher grade carry more, so the lower grade at index 0 must
                   ' give the larger value.
                   Assert.True(ratio(0, 1) > ratio(2, 1))
                   ' Size index 4 must still calculate without an error and give a positive value.
                   Assert.True(ratio(0, 4) > 0)
                   f.Dispose()
               End Sub)
    End Sub

End Class
