<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSurveying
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSurveying))
        Me.btnTraverseLegLength = New System.Windows.Forms.Button()
        Me.btnTravLatDep = New System.Windows.Forms.Button()
        Me.btnVolGridSq = New System.Windows.Forms.Button()
        Me.btnTravArea = New System.Windows.Forms.Button()
        Me.btnVolAvgEndArea = New System.Windows.Forms.Button()
        Me.btnElevation = New System.Windows.Forms.Button()
        Me.btnHI = New System.Windows.Forms.Button()
        Me.btnStadDistIncl = New System.Windows.Forms.Button()
        Me.btnTravAz = New System.Windows.Forms.Button()
        Me.btnDistStad = New System.Windows.Forms.Button()
        Me.btnPtElevIncl = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnTraverseLegLength
        '
        Me.btnTraverseLegLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTraverseLegLength.Location = New System.Drawing.Point(15, 308)
        Me.btnTraverseLegLength.Name = "btnTraverseLegLength"
        Me.btnTraverseLegLength.Size = New System.Drawing.Size(203, 33)
        Me.btnTraverseLegLength.TabIndex = 58
        Me.btnTraverseLegLength.Text = "Traverse - Leg Distance"
        Me.btnTraverseLegLength.UseVisualStyleBackColor = True
        '
        'btnTravLatDep
        '
        Me.btnTravLatDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTravLatDep.Location = New System.Drawing.Point(15, 388)
        Me.btnTravLatDep.Name = "btnTravLatDep"
        Me.btnTravLatDep.Size = New System.Drawing.Size(203, 33)
        Me.btnTravLatDep.TabIndex = 57
        Me.btnTravLatDep.Text = "Traverse - Lat. and Dep."
        Me.btnTravLatDep.UseVisualStyleBackColor = True
        '
        'btnVolGridSq
        '
        Me.btnVolGridSq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVolGridSq.Location = New System.Drawing.Point(15, 268)
        Me.btnVolGridSq.Name = "btnVolGridSq"
        Me.btnVolGridSq.Size = New System.Drawing.Size(203, 33)
        Me.btnVolGridSq.TabIndex = 56
        Me.btnVolGridSq.Text = "Volume - Grid Square"
        Me.btnVolGridSq.UseVisualStyleBackColor = True
        '
        'btnTravArea
        '
        Me.btnTravArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTravArea.Location = New System.Drawing.Point(15, 428)
        Me.btnTravArea.Name = "btnTravArea"
        Me.btnTravArea.Size = New System.Drawing.Size(203, 33)
        Me.btnTravArea.TabIndex = 53
        Me.btnTravArea.Text = "Traverse - Area by CM"
        Me.btnTravArea.UseVisualStyleBackColor = True
        '
        'btnVolAvgEndArea
        '
        Me.btnVolAvgEndArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVolAvgEndArea.Location = New System.Drawing.Point(15, 228)
        Me.btnVolAvgEndArea.Name = "btnVolAvgEndArea"
        Me.btnVolAvgEndArea.Size = New System.Drawing.Size(203, 33)
        Me.btnVolAvgEndArea.TabIndex = 52
        Me.btnVolAvgEndArea.Text = "Volume - Avg. End Area"
        Me.btnVolAvgEndArea.UseVisualStyleBackColor = True
        '
        'btnElevation
        '
        Me.btnElevation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElevation.Location = New System.Drawing.Point(15, 148)
        Me.btnElevation.Name = "btnElevation"
        Me.btnElevation.Size = New System.Drawing.Size(203, 33)
        Me.btnElevation.TabIndex = 51
        Me.btnElevation.Text = "Point Elevations - Level Sight"
        Me.btnElevation.UseVisualStyleBackColor = True
        '
        'btnHI
        '
        Me.btnHI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHI.Location = New System.Drawing.Point(15, 108)
        Me.btnHI.Name = "btnHI"
        Me.btnHI.Size = New System.Drawing.Size(203, 33)
        Me.btnHI.TabIndex = 50
        Me.btnHI.Text = "Instrument Height"
        Me.btnHI.UseVisualStyleBackColor = True
        '
        'btnStadDistIncl
        '
        Me.btnStadDistIncl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStadDistIncl.Location = New System.Drawing.Point(15, 68)
        Me.btnStadDistIncl.Name = "btnStadDistIncl"
        Me.btnStadDistIncl.Size = New System.Drawing.Size(203, 33)
        Me.btnStadDistIncl.TabIndex = 49
        Me.btnStadDistIncl.Text = "Stadia Distance - Inclined"
        Me.btnStadDistIncl.UseVisualStyleBackColor = True
        '
        'btnTravAz
        '
        Me.btnTravAz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTravAz.Location = New System.Drawing.Point(15, 348)
        Me.btnTravAz.Name = "btnTravAz"
        Me.btnTravAz.Size = New System.Drawing.Size(203, 33)
        Me.btnTravAz.TabIndex = 60
        Me.btnTravAz.Text = "Traverse - Leg Azimuth"
        Me.btnTravAz.UseVisualStyleBackColor = True
        '
        'btnDistStad
        '
        Me.btnDistStad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDistStad.Location = New System.Drawing.Point(15, 28)
        Me.btnDistStad.Name = "btnDistStad"
        Me.btnDistStad.Size = New System.Drawing.Size(203, 33)
        Me.btnDistStad.TabIndex = 59
        Me.btnDistStad.Text = "Stadia Distance Measure"
        Me.btnDistStad.UseVisualStyleBackColor = True
        '
        'btnPtElevIncl
        '
        Me.btnPtElevIncl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPtElevIncl.Location = New System.Drawing.Point(15, 188)
        Me.btnPtElevIncl.Name = "btnPtElevIncl"
        Me.btnPtElevIncl.Size = New System.Drawing.Size(203, 33)
        Me.btnPtElevIncl.TabIndex = 73
        Me.btnPtElevIncl.Text = "Point Elevations - Inclined Sight"
        Me.btnPtElevIncl.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(224, 428)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(410, 33)
        Me.Label12.TabIndex = 84
        Me.Label12.Text = "Calculate the area of a traverse by the coordinate method."
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(224, 388)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(410, 33)
        Me.Label11.TabIndex = 83
        Me.Label11.Text = "Calculate the latitude and departure to a vertice point of a traverse."
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(224, 348)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(410, 33)
        Me.Label10.TabIndex = 82
        Me.Label10.Text = "Calculate the azimuth of the leg of a traverse."
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(224, 308)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(410, 33)
        Me.Label9.TabIndex = 81
        Me.Label9.Text = "Calculate the distance or length of the leg of a traverse."
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(224, 268)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(410, 33)
        Me.Label8.TabIndex = 80
        Me.Label8.Text = "Calculate earthwork volume by the grid square method, (borrow pit leveling method)" & _
            "."
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(224, 228)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(410, 33)
        Me.Label7.TabIndex = 79
        Me.Label7.Text = "Calculate earthwork volume by the average end area method."
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(224, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(410, 33)
        Me.Label6.TabIndex = 78
        Me.Label6.Text = "Calculate point elevations for a topo survey with an inclined sighting."
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(224, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(410, 33)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "Calculate point elevations for a topo survey with a level sighting."
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(224, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(410, 33)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "Calculate instrument height (HI) for a topo survey."
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(224, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(410, 33)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "Calculate distance by stadia measurement from survey rod readings and an inclined " & _
            "sighting."
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(224, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(410, 33)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "Calculate distance by stadia measurment from survey rod readings and a level sight" & _
            "ing."
        '
        'frmSurveying
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 504)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnPtElevIncl)
        Me.Controls.Add(Me.btnTravAz)
        Me.Controls.Add(Me.btnDistStad)
        Me.Controls.Add(Me.btnTraverseLegLength)
        Me.Controls.Add(Me.btnTravLatDep)
        Me.Controls.Add(Me.btnVolGridSq)
        Me.Controls.Add(Me.btnTravArea)
        Me.Controls.Add(Me.btnVolAvgEndArea)
        Me.Controls.Add(Me.btnElevation)
        Me.Controls.Add(Me.btnHI)
        Me.Controls.Add(Me.btnStadDistIncl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSurveying"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CE CALC - Surveying and Earthwork"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnTraverseLegLength As System.Windows.Forms.Button
    Friend WithEvents btnTravLatDep As System.Windows.Forms.Button
    Friend WithEvents btnVolGridSq As System.Windows.Forms.Button
    Friend WithEvents btnTravArea As System.Windows.Forms.Button
    Friend WithEvents btnVolAvgEndArea As System.Windows.Forms.Button
    Friend WithEvents btnElevation As System.Windows.Forms.Button
    Friend WithEvents btnHI As System.Windows.Forms.Button
    Friend WithEvents btnStadDistIncl As System.Windows.Forms.Button
    Friend WithEvents btnTravAz As System.Windows.Forms.Button
    Friend WithEvents btnDistStad As System.Windows.Forms.Button
    Friend WithEvents btnPtElevIncl As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
