<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPavementDIFlex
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPavementDIFlex))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ReferenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConversionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblOutputt = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtbxTitle = New System.Windows.Forms.TextBox
        Me.txtbxCBR = New System.Windows.Forms.TextBox
        Me.btnCalculate = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.cbxMetric = New System.Windows.Forms.CheckBox
        Me.rbtn10 = New System.Windows.Forms.RadioButton
        Me.rbtn9 = New System.Windows.Forms.RadioButton
        Me.rbtn8 = New System.Windows.Forms.RadioButton
        Me.rbtn7 = New System.Windows.Forms.RadioButton
        Me.rbtn6 = New System.Windows.Forms.RadioButton
        Me.rbtn5 = New System.Windows.Forms.RadioButton
        Me.rbtn4 = New System.Windows.Forms.RadioButton
        Me.rbtn3 = New System.Windows.Forms.RadioButton
        Me.rbtn2 = New System.Windows.Forms.RadioButton
        Me.rbtn1 = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ReferenceToolStripMenuItem, Me.ConversionsToolStripMenuItem, Me.CalculatorToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(454, 24)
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
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(401, 319)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 13)
        Me.Label14.TabIndex = 147
        Me.Label14.Text = "in or mm"
        '
        'lblOutputt
        '
        Me.lblOutputt.BackColor = System.Drawing.SystemColors.Window
        Me.lblOutputt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutputt.Location = New System.Drawing.Point(272, 312)
        Me.lblOutputt.Name = "lblOutputt"
        Me.lblOutputt.Size = New System.Drawing.Size(127, 20)
        Me.lblOutputt.TabIndex = 146
        Me.lblOutputt.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(35, 319)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(209, 13)
        Me.Label20.TabIndex = 145
        Me.Label20.Text = "Figure 8-1, thickness above subgrade (t) = "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(35, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 142
        Me.Label2.Text = "Calculation Title:"
        '
        'txtbxTitle
        '
        Me.txtbxTitle.Location = New System.Drawing.Point(140, 29)
        Me.txtbxTitle.Name = "txtbxTitle"
        Me.txtbxTitle.Size = New System.Drawing.Size(259, 20)
        Me.txtbxTitle.TabIndex = 141
        '
        'txtbxCBR
        '
        Me.txtbxCBR.Location = New System.Drawing.Point(299, 113)
        Me.txtbxCBR.Name = "txtbxCBR"
        Me.txtbxCBR.Size = New System.Drawing.Size(100, 20)
        Me.txtbxCBR.TabIndex = 138
        Me.txtbxCBR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(38, 256)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 23)
        Me.btnCalculate.TabIndex = 137
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(35, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(175, 13)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "CBR of compacted subgrade (CBR)"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(327, 256)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 325
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'cbxMetric
        '
        Me.cbxMetric.AutoSize = True
        Me.cbxMetric.Location = New System.Drawing.Point(38, 84)
        Me.cbxMetric.Name = "cbxMetric"
        Me.cbxMetric.Size = New System.Drawing.Size(80, 17)
        Me.cbxMetric.TabIndex = 332
        Me.cbxMetric.Text = "Metric units"
        Me.cbxMetric.UseVisualStyleBackColor = True
        '
        'rbtn10
        '
        Me.rbtn10.AutoSize = True
        Me.rbtn10.Location = New System.Drawing.Point(346, 223)
        Me.rbtn10.Name = "rbtn10"
        Me.rbtn10.Size = New System.Drawing.Size(60, 17)
        Me.rbtn10.TabIndex = 357
        Me.rbtn10.TabStop = True
        Me.rbtn10.Text = "DI = 10"
        Me.rbtn10.UseVisualStyleBackColor = True
        '
        'rbtn9
        '
        Me.rbtn9.AutoSize = True
        Me.rbtn9.Location = New System.Drawing.Point(269, 223)
        Me.rbtn9.Name = "rbtn9"
        Me.rbtn9.Size = New System.Drawing.Size(54, 17)
        Me.rbtn9.TabIndex = 356
        Me.rbtn9.TabStop = True
        Me.rbtn9.Text = "DI = 9"
        Me.rbtn9.UseVisualStyleBackColor = True
        '
        'rbtn8
        '
        Me.rbtn8.AutoSize = True
        Me.rbtn8.Location = New System.Drawing.Point(192, 223)
        Me.rbtn8.Name = "rbtn8"
        Me.rbtn8.Size = New System.Drawing.Size(54, 17)
        Me.rbtn8.TabIndex = 355
        Me.rbtn8.TabStop = True
        Me.rbtn8.Text = "DI = 8"
        Me.rbtn8.UseVisualStyleBackColor = True
        '
        'rbtn7
        '
        Me.rbtn7.AutoSize = True
        Me.rbtn7.Location = New System.Drawing.Point(115, 223)
        Me.rbtn7.Name = "rbtn7"
        Me.rbtn7.Size = New System.Drawing.Size(54, 17)
        Me.rbtn7.TabIndex = 354
        Me.rbtn7.TabStop = True
        Me.rbtn7.Text = "DI = 7"
        Me.rbtn7.UseVisualStyleBackColor = True
        '
        'rbtn6
        '
        Me.rbtn6.AutoSize = True
        Me.rbtn6.Location = New System.Drawing.Point(38, 223)
        Me.rbtn6.Name = "rbtn6"
        Me.rbtn6.Size = New System.Drawing.Size(54, 17)
        Me.rbtn6.TabIndex = 353
        Me.rbtn6.TabStop = True
        Me.rbtn6.Text = "DI = 6"
        Me.rbtn6.UseVisualStyleBackColor = True
        '
        'rbtn5
        '
        Me.rbtn5.AutoSize = True
        Me.rbtn5.Location = New System.Drawing.Point(346, 182)
        Me.rbtn5.Name = "rbtn5"
        Me.rbtn5.Size = New System.Drawing.Size(54, 17)
        Me.rbtn5.TabIndex = 352
        Me.rbtn5.TabStop = True
        Me.rbtn5.Text = "DI = 5"
        Me.rbtn5.UseVisualStyleBackColor = True
        '
        'rbtn4
        '
        Me.rbtn4.AutoSize = True
        Me.rbtn4.Location = New System.Drawing.Point(269, 182)
        Me.rbtn4.Name = "rbtn4"
        Me.rbtn4.Size = New System.Drawing.Size(54, 17)
        Me.rbtn4.TabIndex = 351
        Me.rbtn4.TabStop = True
        Me.rbtn4.Text = "DI = 4"
        Me.rbtn4.UseVisualStyleBackColor = True
        '
        'rbtn3
        '
        Me.rbtn3.AutoSize = True
        Me.rbtn3.Location = New System.Drawing.Point(192, 182)
        Me.rbtn3.Name = "rbtn3"
        Me.rbtn3.Size = New System.Drawing.Size(54, 17)
        Me.rbtn3.TabIndex = 350
        Me.rbtn3.TabStop = True
        Me.rbtn3.Text = "DI = 3"
        Me.rbtn3.UseVisualStyleBackColor = True
        '
        'rbtn2
        '
        Me.rbtn2.AutoSize = True
        Me.rbtn2.Location = New System.Drawing.Point(115, 182)
        Me.rbtn2.Name = "rbtn2"
        Me.rbtn2.Size = New System.Drawing.Size(54, 17)
        Me.rbtn2.TabIndex = 349
        Me.rbtn2.TabStop = True
        Me.rbtn2.Text = "DI = 2"
        Me.rbtn2.UseVisualStyleBackColor = True
        '
        'rbtn1
        '
        Me.rbtn1.AutoSize = True
        Me.rbtn1.Location = New System.Drawing.Point(38, 182)
        Me.rbtn1.Name = "rbtn1"
        Me.rbtn1.Size = New System.Drawing.Size(54, 17)
        Me.rbtn1.TabIndex = 348
        Me.rbtn1.TabStop = True
        Me.rbtn1.Text = "DI = 1"
        Me.rbtn1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(35, 151)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 15)
        Me.Label3.TabIndex = 347
        Me.Label3.Text = "Design Index (DI)"
        '
        'frmPavementDIFlex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 364)
        Me.Controls.Add(Me.rbtn10)
        Me.Controls.Add(Me.rbtn9)
        Me.Controls.Add(Me.rbtn8)
        Me.Controls.Add(Me.rbtn7)
        Me.Controls.Add(Me.rbtn6)
        Me.Controls.Add(Me.rbtn5)
        Me.Controls.Add(Me.rbtn4)
        Me.Controls.Add(Me.rbtn3)
        Me.Controls.Add(Me.rbtn2)
        Me.Controls.Add(Me.rbtn1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbxMetric)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblOutputt)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtbxTitle)
        Me.Controls.Add(Me.txtbxCBR)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmPavementDIFlex"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Flexible Pavement - Required Thickness - UFC Method"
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
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblOutputt As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtbxTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtbxCBR As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ReferenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConversionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents cbxMetric As System.Windows.Forms.CheckBox
    Friend WithEvents rbtn10 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn9 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
