' Stand-in for the licence dialog of a commercial licensing library (QLM), which is not to be had
' here. It only says that no valid licence was found; its Exit button answers No.
Imports System.Drawing
Imports System.Windows.Forms

Public Class QlmLicenseFrm
    Inherits Form

    Public Sub New(ByVal license As QLM.LicenseValidator)
        Text = "License"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(320, 100)
        Controls.Add(New Label() With {.Text = "No valid license was found.", .Location = New Point(12, 20), .AutoSize = True})
        Dim btnExit As New Button()
        btnExit.Text = "Exit"
        btnExit.DialogResult = DialogResult.No
        btnExit.Location = New Point(233, 62)
        Controls.Add(btnExit)
    End Sub

End Class
