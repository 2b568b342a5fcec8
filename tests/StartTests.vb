' The program's start: its window, a file on the command line, and a calculation entered
' through its own input path.
<Collection("UI")>
Public Class StartTests

    <Fact>
    Public Sub MainWindowOpensEmpty()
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
                   AddBeams(f, {6, 300, 600, 1}, {6, 300, 600, 1})
                   SetSpanWeight(f, 0, 10)
                   SetSpanWeight(f, 1, 10)
                   f.btnCalc.PerformClick()
                   Assert.Equal("", f.lblWarning.Text)
                   Assert.Equal(0, err_num)
                   Assert.Equal(0.0, dat_f1(0, 10), 3)
                   Assert.Equal(22.5, dat_f1(0, 11), 3)
                   Assert.Equal(45.0, Math.Abs(dat_f1(0, 12)), 3)
                   Assert.Equal(45.0, Math.Abs(dat_f1(1, 10)), 3)
                   Assert.Equal("45", Cell(f, 0, 3))
                   f.Dispose()
               End Sub)
    End Sub

End Class
