''' <summary>
''' Main menu form that checks the license when it loads and then opens each calculator or reference
''' window as a child window. The load handler tries startup validation twice and falls back to the
''' license dialog if both checks fail. The shared registered flag, cleared only by that dialog,
''' decides whether the form closes. The evaluation flag passed to validation decides whether the
''' purchase-key window appears.
''' </summary>
Public Class frmZalviTor

    REM********************************************************************************************************
    'License Code Begin
#Region "License Code"
    Protected license As QLM.LicenseValidator
    Private registered As Boolean

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        license = New QLM.LicenseValidator

    End Sub

    Private Sub frmZalviTor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Passed to both validation calls and read afterwards; it stays False unless a call sets
        ' it.
        Dim tryEvalVersion As Boolean

        ' Assumed registered unless the license dialog below returns No.
        registered = True

        Dim privateKey As String
        Dim requiresInternet As Boolean = False
        privateKey = String.Empty

        '/////////////////////////////////////////////////
        ' Checks if program is registered
        '/////////////////////////////////////////////////

        If license.ValidateLicenseAtStartup(String.Empty, requiresInternet, privateKey, tryEvalVersion) Then
        ElseIf license.ValidateLicenseAtStartup(System.Environment.MachineName, requiresInternet, privateKey, tryEvalVersion) Then
        Else
            ' Reached only when both checks fail, because the earlier branches are empty on
            ' success. A trial key file at this fixed path, if present, is opened with its default
            ' program before the dialog appears.
            Dim trialKeyPath As String = "C:\Program Files\CE Calc\Pavement\CE CALC Trial License Key.txt"
            If System.IO.File.Exists(trialKeyPath) Then
                Process.Start(trialKeyPath)
            End If
            'This permits the end user to input a registration code if licensed has expired or not started yet.
            DisplayLicenseForm()
        End If

        ' Closing inside Load ends the form. An evaluation license instead shows the purchase-key
        ' window owned by this form.
        If registered = False Then
            Me.Close()
        ElseIf tryEvalVersion = True Then
            Dim frmPurKey As New frmPurchaseKey
            frmPurKey.Show(Me)
        Else

        End If

    End Sub

    Private Sub DisplayLicenseForm()
        Dim licenseForm As QlmLicenseFrm = New QlmLicenseFrm(license)
        ' ShowDialog blocks until the dialog closes. Only a No result clears registered, and
        ' Cancel or any other result leaves it True.
        licenseForm.ShowDialog()
        If licenseForm.DialogResult = Windows.Forms.DialogResult.No Then
            registered = False
        End If
    End Sub


#End Region
    REM********************************************************************************************************
    'License Code End
    Private Sub btnUnitConversions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnitConversions.Click
        ' Each click creates a new modeless instance owned by this form, so repeated clicks open
        ' extra windows.
        Dim frmUC As New frmUnitConversion
        frmUC.Show(Me)

    End Sub

    Private Sub btnPavement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPavement.Click
        Dim frmPaveCalc As New frmPavement
        frmPaveCalc.Show(Me)
    End Sub

    Private Sub btnTraffic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTraffic.Click
        Dim frmTrafficCalc As New frmTraffic
        frmTrafficCalc.Show(Me)
    End Sub

    Private Sub btnSurveying_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSurveying.Click
        Dim frmSurveyCalc As New frmSurveying
        frmSurveyCalc.Show(Me)
    End Sub

    Private Sub btnFoundations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFoundations.Click
        Dim frmCFSCalc As New frmConcreteFloorSlabs
        frmCFSCalc.Show(Me)
    End Sub

    Private Sub btnReferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReferences.Click
        Dim frmRefz As New frmReferences
        frmRefz.Show(Me)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.prinenia.com")
    End Sub

    Private Sub LicenseFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseFormToolStripMenuItem.Click
        ' A No result here clears registered but does not close the form, since only Load acts on
        ' the flag.
        DisplayLicenseForm()
    End Sub

End Class
