<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPavementFP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPavementFP))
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
        Me.btnClear = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblOutputFP = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtbxDFI = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtbxTitle = New System.Windows.Forms.TextBox()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.rbtn5per100 = New System.Windows.Forms.RadioButton()
        Me.rbtn20per100 = New System.Windows.Forms.RadioButton()
        Me.rbtn5per115 = New System.Windows.Forms.RadioButton()
        Me.rbtn7per135 = New System.Windows.Forms.RadioButton()
        Me.rbtn2per135 = New System.Windows.Forms.RadioButton()
        Me.rbtn15per115 = New System.Windows.Forms.RadioButton()
        Me.rbtn5per150 = New System.Windows.Forms.RadioButton()
        Me.rbtn2per150 = New System.Windows.Forms.RadioButton()
        Me.cbxMetric = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ReferenceToolStripMenuItem, Me.ConversionsToolStripMenuItem, Me.CalculatorToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(604, 24)
        Me.MenuStrip1.TabIndex = 0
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
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(477, 288)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 344
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(558, 336)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 13)
        Me.Label14.TabIndex = 343
        Me.Label14.Text = "in or mm"
        '
        'lblOutputFP
        '
        Me.lblOutputFP.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutputFP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutputFP.Location = New System.Drawing.Point(425, 329)
        Me.lblOutputFP.Name = "lblOutputFP"
        Me.lblOutputFP.Size = New System.Drawing.Size(127, 20)
        Me.lblOutputFP.TabIndex = 342
        Me.lblOutputFP.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(33, 336)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(220, 13)
        Me.Label20.TabIndex = 341
        Me.Label20.Text = "From Fig. 18-3, frost penetration depth (FP) = "
        '
        'txtbxDFI
        '
        Me.txtbxDFI.Location = New System.Drawing.Point(452, 233)
        Me.txtbxDFI.Name = "txtbxDFI"
        Me.txtbxDFI.Size = New System.Drawing.Size(100, 20)
        Me.txtbxDFI.TabIndex = 340
        Me.txtbxDFI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(33, 240)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(177, 13)
        Me.Label3.TabIndex = 339
        Me.Label3.Text = "Design Freezing Index (DFI - deg. F)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 338
        Me.Label2.Text = "Calculation Title:"
        '
        'txtbxTitle
        '
        Me.txtbxTitle.Location = New System.Drawing.Point(138, 28)
        Me.txtbxTitle.Name = "txtbxTitle"
        Me.txtbxTitle.Size = New System.Drawing.Size(414, 20)
        Me.txtbxTitle.TabIndex = 337
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(33, 288)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 23)
        Me.btnCalculate.TabIndex = 334
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'rbtn5per100
        '
        Me.rbtn5per100.AutoSize = True
        Me.rbtn5per100.Location = New System.Drawing.Point(36, 126)
        Me.rbtn5per100.Name = "rbtn5per100"
        Me.rbtn5per100.Size = New System.Drawing.Size(166, 17)
        Me.rbtn5per100.TabIndex = 345
        Me.rbtn5per100.TabStop = True
        Me.rbtn5per100.Text = "5% - 100 pcf (1601.8 kg/m^3)"
        Me.rbtn5per100.UseVisualStyleBackColor = True
        '
        'rbtn20per100
        '
        Me.rbtn20per100.AutoSize = True
        Me.rbtn20per100.Location = New System.Drawing.Point(208, 126)
        Me.rbtn20per100.Name = "rbtn20per100"
        Me.rbtn20per100.Size = New System.Drawing.Size(172, 17)
        Me.rbtn20per100.TabIndex = 346
        Me.rbtn20per100.TabStop = True
        Me.rbtn20per100.Text = "20% - 100 pcf (1601.8 kg/m^3)"
        Me.rbtn20per100.UseVisualStyleBackColor = True
        '
        'rbtn5per115
        '
        Me.rbtn5per115.AutoSize = True
        Me.rbtn5per115.Location = New System.Drawing.Point(386, 126)
        Me.rbtn5per115.Name = "rbtn5per115"
        Me.rbtn5per115.Size = New System.Drawing.Size(166, 17)
        Me.rbtn5per115.TabIndex = 347
        Me.rbtn5per115.TabStop = True
        Me.rbtn5per115.Text = "5% - 115 pcf (1842.1 kg/m^3)"
        Me.rbtn5per115.UseVisualStyleBackColor = True
        '
        'rbtn7per135
        '
        Me.rbtn7per135.AutoSize = True
        Me.rbtn7per135.Location = New System.Drawing.Point(386, 163)
        Me.rbtn7per135.Name = "rbtn7per135"
        Me.rbtn7per135.Size = New System.Drawing.Size(166, 17)
        Me.rbtn7per135.TabIndex = 350
        Me.rbtn7per135.TabStop = True
        Me.rbtn7per135.Text = "7% - 135 pcf (2162.5 kg/m^3)"
        Me.rbtn7per135.UseVisualStyleBackColor = True
        '
        'rbtn2per135
        '
        Me.rbtn2per135.AutoSize = True
        Me.rbtn2per135.Location = New System.Drawing.Point(208, 163)
        Me.rbtn2per135.Name = "rbtn2per135"
        Me.rbtn2per135.Size = New System.Drawing.Size(166, 17)
        Me.rbtn2per135.TabIndex = 349
        Me.rbtn2per135.TabStop = True
        Me.rbtn2per135.Text = "2% - 135 pcf (2162.5 kg/m^3)"
        Me.rbtn2per135.UseVisualStyleBackColor = True
        '
        'rbtn15per115
        '
        Me.rbtn15per115.AutoSize = True
        Me.rbtn15per115.Location = New System.Drawing.Point(36, 163)
        Me.rbtn15per115.Name = "rbtn15per115"
        Me.rbtn15per115.Size = New System.Drawing.Size(172, 17)
        Me.rbtn15per115.TabIndex = 348
        Me.rbtn15per115.TabStop = True
        Me.rbtn15per115.Text = "15% - 115 pcf (1842.1 kg/m^3)"
        Me.rbtn15per115.UseVisualStyleBackColor = True
        '
        'rbtn5per150
        '
        Me.rbtn5per150.AutoSize = True
        Me.rbtn5per150.Location = New System.Drawing.Point(208, 197)
        Me.rbtn5per150.Name = "rbtn5per150"
        Me.rbtn5per150.Size = New System.Drawing.Size(166, 17)
        Me.rbtn5per150.TabIndex = 352
        Me.rbtn5per150.TabStop = True
        Me.rbtn5per150.Text = "5% - 150 pcf (2408.8 kg/m^3)"
        Me.rbtn5per150.UseVisualStyleBackColor = True
        '
        'rbtn2per150
        '
        Me.rbtn2per150.AutoSize = True
        Me.rbtn2per150.Location = New System.Drawing.Point(36, 197)
        Me.rbtn2per150.Name = "rbtn2per150"
        Me.rbtn2per150.Size = New System.Drawing.Size(166, 17)
        Me.rbtn2per150.TabIndex = 351
        Me.rbtn2per150.TabStop = True
        Me.rbtn2per150.Text = "2% - 150 pcf (2402.8 kg/m^3)"
        Me.rbtn2per150.UseVisualStyleBackColor = True
        '
        'cbxMetric
        '
        Me.cbxMetric.AutoSize = True
        Me.cbxMetric.Location = New System.Drawing.Point(33, 66)
        Me.cbxMetric.Name = "cbxMetric"
        Me.cbxMetric.Size = New System.Drawing.Size(80, 17)
        Me.cbxMetric.TabIndex = 353
        Me.cbxMetric.Text = "Metric units"
        Me.cbxMetric.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(33, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(275, 15)
        Me.Label1.TabIndex = 354
        Me.Label1.Text = "Subgrade: Moisture Content - Soil Density"
        '
        'frmPavementFP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 364)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbxMetric)
        Me.Controls.Add(Me.rbtn5per150)
        Me.Controls.Add(Me.rbtn2per150)
        Me.Controls.Add(Me.rbtn7per135)
        Me.Controls.Add(Me.rbtn2per135)
        Me.Controls.Add(Me.rbtn15per115)
        Me.Controls.Add(Me.rbtn5per115)
        Me.Controls.Add(Me.rbtn20per100)
        Me.Controls.Add(Me.rbtn5per100)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblOutputFP)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtbxDFI)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtbxTitle)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmPavementFP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CE CALC - Pavement - Calculate Frost Penetration Depth"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReferenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConversionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblOutputFP As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtbxDFI As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtbxTitle As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents rbtn5per100 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn5per115 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn20per100 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn7per135 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn2per135 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn15per115 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn5per150 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn2per150 As System.Windows.Forms.RadioButton
    Friend WithEvents cbxMetric As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
