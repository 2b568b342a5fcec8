' Files: save and open in each format, a file that is not a data file, and unsaved changes.
<Collection("UI")>
Public Class FileTests

    ''' <summary>Two calculated cases: a continuous beam with a point load, and one of three spans with a cantilever end.</summary>
    Private Shared Sub TwoCases(ByVal f As frmMain)
        ' The first case gets a weight of 10 on span 0 and a point load of 20 at 2 m named 設備. It
        ' is calculated and stored before the second case is entered.
        EnterCase(f, "連続梁", 10, {6, 300, 600, 1}, {5, 300, 600, 1})
        SetSpanWeight(f, 0, 10)
        EditLoad(f, 0, 2, {20, 2}, "設備")
        f.TabStage.SelectedIndex = 0
        ' The fourth grade of bar, SD490, for the main bars and the stirrups.
        f.cboBarMat1.SelectedIndex = 3
        f.cboBarMat2.SelectedIndex = 3
        f.btnCalc.PerformClick()
        f.btnPutData.PerformClick()
        ' The cantilever choice is set before the second case is entered, so it belongs to that
        ' case.
        f.cboCanti.SelectedIndex = 2
        EnterCase(f, "片持梁付き", 8, {6, 300, 600, 1}, {5, 300, 600, 1}, {2, 300, 500, 1})
        f.btnPutData.PerformClick()
    End Sub

    ''' <summary>What a case shows: title, bar grades, beams, load, and its results.</summary>
    Private Shared Function Screen(ByVal f As frmMain) As String
        ' Everything is joined into one string, so a single Assert.Equal compares the whole screen
        ' and a mismatch prints all of it.
        Dim s As String = f.lblDataNum.Text & "|" & f.txtTitle.Text & "|" & f.cboCanti.SelectedIndex & "|" & f.txtAdd1.Text _
            & "|" & f.cboBarMat1.Text & "|" & f.cboBarMat2.Text
        For Each li As ListViewItem In f.lvBeamData.Items
            s &= "|" & li.SubItems(1).Text & "," & li.SubItems(2).Text & "," & li.SubItems(3).Text
        Next
        ' Rows 0 and 1, columns 0 to 6 of the result grid cover both spans of the first case.
        For r As Integer = 0 To 1
            For c As Integer = 0 To 6
                s &= "|" & Cell(f, r, c)
            Next
        Next
        ' The load labels are read after opening span 0 with the weight the case already holds in
        ' dat_f1(0, 3). The first tab is then reselected, so the calculations that follow start
        ' from the same page.
        SetSpanWeight(f, 0, dat_f1(0, 3))
        s &= "|" & f.txtDatf1.Text & "|" & f.lblName0.Text & "|" & f.lblInp20_0.Text & "|" & f.lblInp20_1.Text
        f.TabStage.SelectedIndex = 0
        Return s
    End Function

    <Theory>
    <InlineData(".r117", False)>
    <InlineData(".xml", False)>
    <InlineData(".r117", True)>
    Public Sub FileOfTwoCasesOpensAsItWasSaved(ByVal ext As String, ByVal old As Boolean)
        ' The rows cover the current binary format, XML, and the older binary format saved through
        ' mnuNameOld.
        Dim file As String = TempPath(ext)
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain()
                   TwoCases(f)
                   f.cboTitle.SelectedIndex = 0
                   Dim first As String = Screen(f)
                   f.btnNext.PerformClick()
                   Dim second As String = Screen(f)
                   FileDialog(If(old, f.mnuNameOld, f.mnuName), file)
                   Assert.True(IO.File.Exists(file))
                   ' The window title takes the file name only after a save in the current format.
                   If Not old Then Assert.Equal(Path.GetFileNameWithoutExtension(file) & " - 小梁の設計", f.Text)

                   ' Only the current binary format counts as saving the changes.
                   If old Or ext = ".xml" Then OnDialog(Sub(m) Press(m, "No"))
                   f.mnuNew.PerformClick()
                   Assert.Equal("1 / 0", f.lblDataNum.Text)

                   FileDialog(f.btnOpen, file)
                   Assert.Equal({"連続梁", "片持梁付き", "新しいデータ"}, f.cboTitle.Items.Cast(Of String).ToArray())
                   ' An XML file keeps no results: they come back with 計算.
                   If ext = ".xml" Then f.btnCalc.PerformClick()
                   ' The snapshots taken before saving must match exactly after reopening. For XML
                   ' the results are first recomputed with 計算.
                   Assert.Equal(first, Screen(f))
                   f.btnNext.PerformClick()
                   If ext = ".xml" Then f.btnCalc.PerformClick()
                   Assert.Equal(second, Screen(f))
                   ' Nothing was changed, so quitting asks nothing.
                   f.mnuExit.PerformClick()
                   Assert.True(f.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub OldFormatCaseWithNoDeflectionFactorKeepsWhatFollows()
        Dim file As String = TempPath(".r117")
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain(DataFile("two_cases.xml"))
                   ' The factor is set to zero and the next field is set to a known 2.5. This
                   ' shows that reading the zero does not shift the fields after it.
                   f.txtTawami.Text = "0"
                   f.txtAdd1.Text = "2.5"
                   FileDialog(f.mnuNameOld, file)
                   ' The old-format save leaves the file marked changed, so opening another file
                   ' asks first.
                   OnDialog(Sub(m) Press(m, "No"))
                   FileDialog(f.btnOpen, file)
                   ' A zero factor is read back as 1; the fields after it stay in place.
                   Assert.Equal("1|2.5", f.txtTawami.Text & "|" & f.txtAdd1.Text)
                   ' The load name on span 0 must also survive the round trip.
                   SetSpanWeight(f, 0, 10)
                   Assert.Equal("設備", f.lblName0.Text)
                   f.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub FileThatIsNotDataIsRefused()
        ' One file is plain text and the other is XML cut off inside an element.
        Dim file As String = TempPath(".r117"), broken As String = TempPath(".xml")
        IO.File.WriteAllText(file, "これはデータではありません")
        IO.File.WriteAllText(broken, "<?xml version=""1.0"" encoding=""utf-8""?><連続梁の一連計算><Record><Name>途中")
        Dim said As String = ""
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain(DataFile("two_cases.xml"))
                   ' The data is first saved under a name, so the window title holds a file name
                   ' to compare against.
                   FileDialog(f.mnuName, TempPath(".r117"))
                   Dim title As String = f.Text
                   FileDialog(f.mnuOpen, file, Sub(m)
                                                   ' The message text is copied to said and checked
                                                   ' after Ui.Run returns.
                                                   said = MessageText(m)
                                                   Press(m, "OK")
                                               End Sub)
                   ' The refused text file leaves the counter at 1 / 2.
                   Assert.Equal("1 / 2", f.lblDataNum.Text)
                   ' A broken XML file changes nothing: the file, its cases and the case on the screen stay.
                   FileDialog(f.mnuOpen, broken)
                   Assert.Equal(title, f.Text)
                   f.btnCalc.PerformClick()
                   ' The stored cases still give the 65 of two_cases.xml, so nothing was replaced
                   ' by the broken file.
                   Near(65.0, Math.Abs(dat_f1(0, 12)))
                   f.btnNext.PerformClick()
                   Assert.Equal("2 / 2", f.lblDataNum.Text)
                   f.Dispose()
               End Sub)
        Assert.Contains("データファイルではない", said)
    End Sub

    <Fact>
    Public Sub UnsavedChangesAreAskedAboutAndDoneAsAnswered()
        Dim file As String = TempPath(".r117")
        Ui.Run(Sub()
                   Dim f As frmMain = StartMain()
                   EnterCase(f, "A", 10, {6, 300, 600, 1})
                   f.btnPutData.PerformClick()

                   ' Cancel keeps both the stored case and the new case on the screen.
                   OnDialog(Sub(m) Press(m, "Cancel"))
                   f.mnuNew.PerformClick()
                   Assert.Equal("2 / 1", f.lblDataNum.Text)

                   OnDialog(Sub(m) Press(m, "No"))
                   f.mnuNew.PerformClick()
                   Assert.Equal("1 / 0", f.lblDataNum.Text)
                   ' Answering "No" discards the file, and the title falls back to 無題.
                   Assert.Equal("無題 - 小梁の設計", f.Text)

                   EnterCase(f, "B", 10, {6, 300, 600, 1})
                   f.btnPutData.PerformClick()
                   OnDialog(Sub(m) Press(m, "Cancel"))
                   f.mnuExit.PerformClick()
                   ' Cancelling the quit keeps the form open.
                   Assert.True(f.Visible)
                   OnDialog(Sub(m)
                                ' The file name is queued inside the message handler, before
                                ' "Yes", so that the save dialog which "Yes" opens receives it.
                                AnswerFile(file)
                                Press(m, "Yes")
                            End Sub)
                   f.mnuExit.PerformClick()
                   Assert.True(f.IsDisposed)
               End Sub)
        Assert.True(IO.File.Exists(file))
    End Sub

End Class
