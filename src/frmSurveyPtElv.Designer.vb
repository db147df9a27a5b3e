<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSurveyPtElv
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSurveyPtElv))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReferenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConversionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.cbxMetric = New System.Windows.Forms.CheckBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.lblOutput5 = New System.Windows.Forms.Label()
        Me.lblOutput4 = New System.Windows.Forms.Label()
        Me.lblOutput3 = New System.Windows.Forms.Label()
        Me.lblOutput1 = New System.Windows.Forms.Label()
        Me.txtbxR5 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtbxPt5 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtbxR4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtbxPt4 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtbxR3 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtbxPt3 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtbxR2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtbxPt2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtbxHI = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtbxR1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtbxTitle = New System.Windows.Forms.TextBox()
        Me.txtbxPt1 = New System.Windows.Forms.TextBox()
        Me.lblOutput2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ReferenceToolStripMenuItem, Me.ConversionsToolStripMenuItem, Me.CalculatorToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 222
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(103, 22)
        Me.ToolStripMenuItem1.Text = "Open"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(103, 22)
        Me.ToolStripMenuItem2.Text = "Close"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(103, 22)
        Me.ToolStripMenuItem3.Text = "Save"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(103, 22)
        Me.ToolStripMenuItem4.Text = "Print"
        '
        'ReferenceToolStripMenuItem
        '
        Me.ReferenceToolStripMenuItem.Name = "ReferenceToolStripMenuItem"
        Me.ReferenceToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.ReferenceToolStripMenuItem.Text = "References"
        '
        'ConversionsToolStripMenuItem
        '
        Me.ConversionsToolStripMenuItem.Name = "ConversionsToolStripMenuItem"
        Me.ConversionsToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.ConversionsToolStripMenuItem.Text = "Conversions"
        '
        'CalculatorToolStripMenuItem
        '
        Me.CalculatorToolStripMenuItem.Name = "CalculatorToolStripMenuItem"
        Me.CalculatorToolStripMenuItem.Size = New System.Drawing.Size(73, 20)
        Me.CalculatorToolStripMenuItem.Text = "Calculator"
        '
        'PrintForm1
        '
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox3.Image = Global.AlvoNo.My.Resources.Resources.Topo_Survey6
        Me.PictureBox3.InitialImage = Nothing
        Me.PictureBox3.Location = New System.Drawing.Point(422, 26)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(335, 174)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 359
        Me.PictureBox3.TabStop = False
        '
        'cbxMetric
        '
        Me.cbxMetric.AutoSize = True
        Me.cbxMetric.Location = New System.Drawing.Point(25, 50)
        Me.cbxMetric.Name = "cbxMetric"
        Me.cbxMetric.Size = New System.Drawing.Size(82, 17)
        Me.cbxMetric.TabIndex = 399
        Me.cbxMetric.Text = "Metric Units"
        Me.cbxMetric.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(287, 315)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 398
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'lblOutput5
        '
        Me.lblOutput5.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutput5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutput5.Location = New System.Drawing.Point(287, 380)
        Me.lblOutput5.Name = "lblOutput5"
        Me.lblOutput5.Size = New System.Drawing.Size(100, 20)
        Me.lblOutput5.TabIndex = 397
        Me.lblOutput5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblOutput4
        '
        Me.lblOutput4.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutput4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutput4.Location = New System.Drawing.Point(158, 407)
        Me.lblOutput4.Name = "lblOutput4"
        Me.lblOutput4.Size = New System.Drawing.Size(100, 20)
        Me.lblOutput4.TabIndex = 396
        Me.lblOutput4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblOutput3
        '
        Me.lblOutput3.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutput3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutput3.Location = New System.Drawing.Point(158, 380)
        Me.lblOutput3.Name = "lblOutput3"
        Me.lblOutput3.Size = New System.Drawing.Size(100, 20)
        Me.lblOutput3.TabIndex = 395
        Me.lblOutput3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblOutput1
        '
        Me.lblOutput1.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutput1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutput1.Location = New System.Drawing.Point(25, 380)
        Me.lblOutput1.Name = "lblOutput1"
        Me.lblOutput1.Size = New System.Drawing.Size(100, 20)
        Me.lblOutput1.TabIndex = 394
        Me.lblOutput1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtbxR5
        '
        Me.txtbxR5.Location = New System.Drawing.Point(287, 283)
        Me.txtbxR5.Name = "txtbxR5"
        Me.txtbxR5.Size = New System.Drawing.Size(100, 20)
        Me.txtbxR5.TabIndex = 393
        Me.txtbxR5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(22, 290)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(169, 13)
        Me.Label13.TabIndex = 392
        Me.Label13.Text = "Rod Reading of point (R5 - ft or m)"
        '
        'txtbxPt5
        '
        Me.txtbxPt5.Location = New System.Drawing.Point(287, 261)
        Me.txtbxPt5.Name = "txtbxPt5"
        Me.txtbxPt5.Size = New System.Drawing.Size(100, 20)
        Me.txtbxPt5.TabIndex = 391
        Me.txtbxPt5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(22, 268)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(155, 13)
        Me.Label14.TabIndex = 390
        Me.Label14.Text = "Point number of next point (Pt5)"
        '
        'txtbxR4
        '
        Me.txtbxR4.Location = New System.Drawing.Point(287, 239)
        Me.txtbxR4.Name = "txtbxR4"
        Me.txtbxR4.Size = New System.Drawing.Size(100, 20)
        Me.txtbxR4.TabIndex = 389
        Me.txtbxR4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 246)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(169, 13)
        Me.Label6.TabIndex = 388
        Me.Label6.Text = "Rod Reading of point (R4 - ft or m)"
        '
        'txtbxPt4
        '
        Me.txtbxPt4.Location = New System.Drawing.Point(287, 217)
        Me.txtbxPt4.Name = "txtbxPt4"
        Me.txtbxPt4.Size = New System.Drawing.Size(100, 20)
        Me.txtbxPt4.TabIndex = 387
        Me.txtbxPt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(22, 224)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(155, 13)
        Me.Label10.TabIndex = 386
        Me.Label10.Text = "Point number of next point (Pt4)"
        '
        'txtbxR3
        '
        Me.txtbxR3.Location = New System.Drawing.Point(287, 195)
        Me.txtbxR3.Name = "txtbxR3"
        Me.txtbxR3.Size = New System.Drawing.Size(100, 20)
        Me.txtbxR3.TabIndex = 385
        Me.txtbxR3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(22, 202)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(169, 13)
        Me.Label11.TabIndex = 384
        Me.Label11.Text = "Rod Reading of point (R3 - ft or m)"
        '
        'txtbxPt3
        '
        Me.txtbxPt3.Location = New System.Drawing.Point(287, 173)
        Me.txtbxPt3.Name = "txtbxPt3"
        Me.txtbxPt3.Size = New System.Drawing.Size(100, 20)
        Me.txtbxPt3.TabIndex = 383
        Me.txtbxPt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(22, 180)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(151, 13)
        Me.Label12.TabIndex = 382
        Me.Label12.Text = "Point number of first point (Pt3)"
        '
        'txtbxR2
        '
        Me.txtbxR2.Location = New System.Drawing.Point(287, 151)
        Me.txtbxR2.Name = "txtbxR2"
        Me.txtbxR2.Size = New System.Drawing.Size(100, 20)
        Me.txtbxR2.TabIndex = 381
        Me.txtbxR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 158)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(169, 13)
        Me.Label3.TabIndex = 380
        Me.Label3.Text = "Rod Reading of point (R2 - ft or m)"
        '
        'txtbxPt2
        '
        Me.txtbxPt2.Location = New System.Drawing.Point(287, 129)
        Me.txtbxPt2.Name = "txtbxPt2"
        Me.txtbxPt2.Size = New System.Drawing.Size(100, 20)
        Me.txtbxPt2.TabIndex = 379
        Me.txtbxPt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(155, 13)
        Me.Label4.TabIndex = 378
        Me.Label4.Text = "Point number of next point (Pt2)"
        '
        'txtbxHI
        '
        Me.txtbxHI.Location = New System.Drawing.Point(287, 63)
        Me.txtbxHI.Name = "txtbxHI"
        Me.txtbxHI.Size = New System.Drawing.Size(100, 20)
        Me.txtbxHI.TabIndex = 377
        Me.txtbxHI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(22, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(148, 13)
        Me.Label9.TabIndex = 376
        Me.Label9.Text = "Instrument Height (HI - ft or m)"
        '
        'txtbxR1
        '
        Me.txtbxR1.Location = New System.Drawing.Point(287, 107)
        Me.txtbxR1.Name = "txtbxR1"
        Me.txtbxR1.Size = New System.Drawing.Size(100, 20)
        Me.txtbxR1.TabIndex = 375
        Me.txtbxR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 13)
        Me.Label1.TabIndex = 374
        Me.Label1.Text = "Rod Reading of point (R1 - ft or m)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 373
        Me.Label2.Text = "Calculation Title:"
        '
        'txtbxTitle
        '
        Me.txtbxTitle.Location = New System.Drawing.Point(149, 19)
        Me.txtbxTitle.Name = "txtbxTitle"
        Me.txtbxTitle.Size = New System.Drawing.Size(240, 20)
        Me.txtbxTitle.TabIndex = 372
        '
        'txtbxPt1
        '
        Me.txtbxPt1.Location = New System.Drawing.Point(287, 85)
        Me.txtbxPt1.Name = "txtbxPt1"
        Me.txtbxPt1.Size = New System.Drawing.Size(100, 20)
        Me.txtbxPt1.TabIndex = 371
        Me.txtbxPt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblOutput2
        '
        Me.lblOutput2.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutput2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutput2.Location = New System.Drawing.Point(25, 407)
        Me.lblOutput2.Name = "lblOutput2"
        Me.lblOutput2.Size = New System.Drawing.Size(100, 20)
        Me.lblOutput2.TabIndex = 370
        Me.lblOutput2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 352)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(170, 13)
        Me.Label7.TabIndex = 369
        Me.Label7.Text = "Point Elev. = HI - Rod Reading (R)"
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(25, 315)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 23)
        Me.btnCalculate.TabIndex = 368
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(151, 13)
        Me.Label5.TabIndex = 367
        Me.Label5.Text = "Point number of first point (Pt1)"
        '
        'frmSurveyPtElv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 439)
        Me.Controls.Add(Me.cbxMetric)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.lblOutput5)
        Me.Controls.Add(Me.lblOutput4)
        Me.Controls.Add(Me.lblOutput3)
        Me.Controls.Add(Me.lblOutput1)
        Me.Controls.Add(Me.txtbxR5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtbxPt5)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtbxR4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtbxPt4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtbxR3)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtbxPt3)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtbxR2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtbxPt2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtbxHI)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtbxR1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtbxTitle)
        Me.Controls.Add(Me.txtbxPt1)
        Me.Controls.Add(Me.lblOutput2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmSurveyPtElv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CE CALC - Surveying - Calculate Point Elevations from HI"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ReferenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConversionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents cbxMetric As System.Windows.Forms.CheckBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents lblOutput5 As System.Windows.Forms.Label
    Friend WithEvents lblOutput4 As System.Windows.Forms.Label
    Friend WithEvents lblOutput3 As System.Windows.Forms.Label
    Friend WithEvents lblOutput1 As System.Windows.Forms.Label
    Friend WithEvents txtbxR5 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtbxPt5 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtbxR4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtbxPt4 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtbxR3 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtbxPt3 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtbxR2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtbxPt2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtbxHI As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtbxR1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtbxTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtbxPt1 As System.Windows.Forms.TextBox
    Friend WithEvents lblOutput2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
