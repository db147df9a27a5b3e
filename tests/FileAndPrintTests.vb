''' <summary>
''' The File menu and Clear button that every calculator shares, tried on one calculator each.
''' </summary>
Public Class FileAndPrintTests

    <Fact>
    Public Sub SaveThenOpenRestoresFields()
        ' A GUID file name in the temp folder keeps separate runs from reading each other's saved
        ' files. The file is deleted at the end only if every assertion before that point passes.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Using f As New AlvoNo.frmSurveyLatDep()
            f.Show()
            f.txtbxTitle.Text = "Leg A-B"
            f.cbxMetric.Checked = True
            f.txtbxL.Text = "100"
            f.txtbxAz.Text = "60"
            f.btnCalculate.PerformClick()
            ' The answer has to be armed before the menu click, because the click shows the save
            ' dialog modally and only the timer, ticking inside that dialog's loop, can type the
            ' path and confirm.
            AnswerFileDialog(f.dlgSave, path)
            f.ToolStripMenuItem3.PerformClick()
        End Using
        Using f As New AlvoNo.frmSurveyLatDep()
            f.Show()
            AnswerFileDialog(f.dlgOpen, path)
            f.ToolStripMenuItem1.PerformClick()
            ' The two outputs are 100 × cos 60° = 50.00 and 100 × sin 60° = 86.60, so the reopened
            ' form must bring back the results as well as the inputs.
            Assert.Equal({"Leg A-B", "True", "100", "60", "50.00", "86.60"},
                         {f.txtbxTitle.Text, f.cbxMetric.Checked.ToString(), f.txtbxL.Text, f.txtbxAz.Text, f.lblOutput1.Text, f.lblOutput2.Text})
        End Using
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub PrintWritesAPage()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".ps")
        Using f As New AlvoNo.frmSurveyHI()
            f.Show()
            ' PrintToFile with a file name sends the page to disk instead of a printer, so the
            ' test can check that a non-empty file appears.
            f.PrintForm1.PrintAction = Drawing.Printing.PrintAction.PrintToFile
            f.PrintForm1.PrintFileName = path
            f.ToolStripMenuItem4.PerformClick()
        End Using
        Assert.True(IO.File.Exists(path))
        Assert.True(New IO.FileInfo(path).Length > 0)
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub ClearEmptiesFieldsAndCloseClosesForm()
        Dim f As New AlvoNo.frmSurveyAzimuth()
        f.Show()
        f.txtbxTitle.Text = "Leg C-D"
        f.txtbxDep.Text = "3"
        f.txtbxLat.Text = "4"
        f.btnCalculate.PerformClick()
        ' Calculate runs first so that lblOutput holds a result, which Clear must also empty along
        ' with the three boxes.
        f.btnClear.PerformClick()
        Assert.Equal({"", "", "", ""}, {f.txtbxTitle.Text, f.txtbxDep.Text, f.txtbxLat.Text, f.lblOutput.Text})
        ' A form shown without ShowDialog is disposed when it closes, so IsDisposed confirms that
        ' this menu item really closed the form.
        f.ToolStripMenuItem2.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

End Class
