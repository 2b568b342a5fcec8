' Loads of the 荷重入力 tab and the load terms that the calculation takes from them.
<Collection("UI")>
Public Class LoadTests

    <Fact>
    Public Sub LoadsAreEnteredEditedDeletedUsedAndKept()
        Dim file As String = TempPath(".r117")
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain()
                   AddBeams(f, {6, 300, 600, 1})
                   SetSpanWeight(f, 0, 0)
                   EditLoad(f, 0, 1, {10}, "床")
                   EditLoad(f, 1, 2, {10, 2}, "設備", True)
                   Assert.Equal("床", f.lblName0.Text)
                   Assert.Equal("w", f.lblInp10_0.Text)
                   Assert.Equal("P", f.lblInp11_0.Text)
                   Assert.Equal("2 m", f.lblInp21_1.Text)
                   Assert.Equal("両側", f.lblBoth1.Text)
                   Assert.NotNull(f.picLoad1.Image)

                   EditLoad(f, 1, 2, {20, 2}, "設備")
                   ClickLink(f.LinkDelete0)
                   Assert.Equal("", f.lblName0.Text)
                   Assert.Null(f.picLoad0.Image)
                   Assert.Equal("20 kN", f.lblInp21_0.Text)
                   Assert.Equal("片側", f.lblBoth1.Text)

                   ' P = 20 kN at a = 2 m on a pinned 6 m span: 20·4/6·3 − 20·1 = 20 kN·m at the centre.
                   f.btnCalc.PerformClick()
                   Assert.Equal(0.0, dat_f1(0, 10), 3)
                   Assert.Equal(20.0, dat_f1(0, 11), 3)

                   f.btnPutData.PerformClick()
                   FileDialog(f.mnuName, file)
                   f.Dispose()

                   Dim g As frmMain = StartMain(file)
                   SetSpanWeight(g, 0, 0)
                   Assert.Equal("", g.lblName0.Text)
                   Assert.Equal("設備", g.lblName1.Text)
                   Assert.Equal("20 kN", g.lblInp21_0.Text)
                   g.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadDialogRefusesWhatTheLoadCannotTakeAndCancelChangesNothing()
        Dim refused As New List(Of String)
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain()
                   AddBeams(f, {6, 300, 600, 1})
                   SetSpanWeight(f, 0, 0)
                   EditLoad(f, 0, 2, {10, 2})
                   OnDialog(Sub(d)
                                Dim fl As frmInputLoad = CType(d, frmInputLoad)
                                ' type 2: a past the span, a text, an empty field; type 3: no load; type 9: b before a
                                For Each bad As String() In {({"1", "10", "7"}), ({"1", "x", "2"}), ({"1", "10", ""}),
                                                             ({"2", "10", "0"}), ({"8", "10", "4", "2"})}
                                    fl.cboType.SelectedIndex = CInt(bad(0))
                                    For k As Integer = 1 To bad.Length - 1
                                        Find(Of TextBox)(fl, "txtInp" & (k - 1)).Text = bad(k)
                                    Next
                                    OnDialog(Sub(m)
                                                 refused.Add(MessageText(m))
                                                 Press(m, "OK")
                                             End Sub)
                                    fl.btnOk.PerformClick()
                                    Application.DoEvents()
                                    Assert.True(fl.Visible)
                                Next
                                fl.btnCancel.PerformClick()
                            End Sub)
                   ClickLink(f.LinkEdit0)
                   Assert.Equal(2, dat_i1(0, 27))
                   Assert.Equal(10.0, dat_f2(0, 0, 0))

                   ' The cantilever types are the only ones offered for a cantilever span.
                   f.TabStage.SelectedIndex = 0
                   f.cboStat.SelectedIndex = 1
                   SetSpanWeight(f, 0, 0)
                   OnDialog(Sub(d)
                                Dim fl As frmInputLoad = CType(d, frmInputLoad)
                                Assert.Equal(4, fl.cboType.Items.Count)
                                fl.btnCancel.PerformClick()
                            End Sub)
                   ClickLink(f.LinkEdit1)
                   ' and a load of an ordinary type on it is an error of the calculation
                   f.btnCalc.PerformClick()
                   Assert.Equal("梁の種別と荷重形番号が一致しない", f.lblWarning.Text)
                   f.Dispose()
               End Sub)
        Assert.Equal(5, refused.Count)
        Assert.All(refused, Sub(s) Assert.Contains("入力値に誤りがあります", s))
    End Sub

    ''' <summary>
    ''' Two pinned spans of two_cases.xml, each with w = 10 and P = 20 at a = 2 m: the end moments
    ''' are 0, 65, 0, so statics gives the end shears 32.5 / 47.5 and 54.17 / 25.83.
    ''' </summary>
    <Fact>
    Public Sub UnsymmetricLoadGivesTheEndShearsOfStatics()
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain(DataFile("two_cases.xml"))
                   f.btnCalc.PerformClick()
                   Near(65.0, Math.Abs(dat_f1(0, 12)))
                   Near(32.5, dat_f1(0, 13))
                   Near(47.5, dat_f1(0, 14))
                   Near(54.1667, dat_f1(1, 13))
                   Near(25.8333, dat_f1(1, 14))
                   f.Dispose()
               End Sub)
    End Sub

    ''' <summary>
    ''' Load terms (CL, CR, M0, QL, QR) and EI·δ of each kind of load on a 6 m span against the
    ''' closed forms (QL, QR the fixed-end shears), and a cantilever's M and Q.
    ''' </summary>
    <Fact>
    Public Sub LoadTermsAgreeWithMechanics()
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain()
                   AddBeams(f, {6, 300, 600, 1})
                   SetSpanWeight(f, 0, 0)
                   Dim check = Sub(t As Integer, v As Double(), both As Boolean, expect As Double(), ax As Double)
                                   EditLoad(f, 0, t, v, "", both)
                                   f.btnCalc.PerformClick()
                                   For k As Integer = 0 To 4
                                       Near(expect(k), dat_f1(0, 4 + k))
                                   Next
                                   Near(ax, dat_f3(0, 0) / 1000000.0)
                                   SetSpanWeight(f, 0, 0)
                               End Sub
                   check(1, {10}, False, {30, 30, 45, 30, 30}, 168.75)
                   check(1, {10}, True, {60, 60, 90, 60, 60}, 337.5)
                   check(2, {10, 2}, False, {80 / 9.0, 40 / 9.0, 10, 200 / 27.0, 70 / 27.0}, 38.333)
                   check(3, {10, 2}, False, {40 / 3.0, 40 / 3.0, 20, 10, 10}, 76.667)
                   check(7, {10}, False, {12, 18, 22.5, 9, 21}, 84.375)
                   check(9, {10, 0, 3}, False, {20.625, 9.375, 22.5, 24.375, 5.625}, 84.375)

                   f.TabStage.SelectedIndex = 0
                   f.cboStat.SelectedIndex = 1
                   SetSpanWeight(f, 0, 0)
                   ClickLink(f.LinkDelete0)
                   EditLoad(f, 1, 17, {10})
                   f.btnCalc.PerformClick()
                   Assert.Equal(0, err_num)
                   ' w = 10 on a 6 m cantilever: M = wL²/2 = 180, Q = 60, EI·δ = wL⁴/8 = 1620
                   Assert.Equal(180.0, dat_f1(0, 10), 2)
                   Assert.Equal(60.0, dat_f1(0, 13), 2)
                   Assert.Equal(1620.0, dat_f3(0, 0) / 1000000.0, 1)
                   f.Dispose()
               End Sub)
    End Sub

End Class
