<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPavement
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPavement))
        Me.btnPavementRigid = New System.Windows.Forms.Button
        Me.btnPavementFlexible = New System.Windows.Forms.Button
        Me.btnPavementSN = New System.Windows.Forms.Button
        Me.btnPavementESALFG = New System.Windows.Forms.Button
        Me.btnPavementESALDP = New System.Windows.Forms.Button
        Me.btnPavementESAL = New System.Windows.Forms.Button
        Me.btnPavementRigidAs = New System.Windows.Forms.Button
        Me.btnFlexPvmntStabSoil = New System.Windows.Forms.Button
        Me.btnConcJointSpace = New System.Windows.Forms.Button
        Me.btnConcPvmntModSoil = New System.Windows.Forms.Button
        Me.btnConcReinf = New System.Windows.Forms.Button
        Me.btnConcParking = New System.Windows.Forms.Button
        Me.btnConcRds = New System.Windows.Forms.Button
        Me.btnFlexPvmnt = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.btnFPBt = New System.Windows.Forms.Button
        Me.btnFP = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnPavementRigid
        '
        Me.btnPavementRigid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPavementRigid.Location = New System.Drawing.Point(12, 196)
        Me.btnPavementRigid.Name = "btnPavementRigid"
        Me.btnPavementRigid.Size = New System.Drawing.Size(203, 33)
        Me.btnPavementRigid.TabIndex = 66
        Me.btnPavementRigid.Text = "Rigid Pavement"
        Me.btnPavementRigid.UseVisualStyleBackColor = True
        '
        'btnPavementFlexible
        '
        Me.btnPavementFlexible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPavementFlexible.Location = New System.Drawing.Point(12, 159)
        Me.btnPavementFlexible.Name = "btnPavementFlexible"
        Me.btnPavementFlexible.Size = New System.Drawing.Size(203, 33)
        Me.btnPavementFlexible.TabIndex = 65
        Me.btnPavementFlexible.Text = "Flexible Pavement"
        Me.btnPavementFlexible.UseVisualStyleBackColor = True
        '
        'btnPavementSN
        '
        Me.btnPavementSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPavementSN.Location = New System.Drawing.Point(12, 122)
        Me.btnPavementSN.Name = "btnPavementSN"
        Me.btnPavementSN.Size = New System.Drawing.Size(203, 33)
        Me.btnPavementSN.TabIndex = 64
        Me.btnPavementSN.Text = "Structural Number - SN"
        Me.btnPavementSN.UseVisualStyleBackColor = True
        '
        'btnPavementESALFG
        '
        Me.btnPavementESALFG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPavementESALFG.Location = New System.Drawing.Point(12, 85)
        Me.btnPavementESALFG.Name = "btnPavementESALFG"
        Me.btnPavementESALFG.Size = New System.Drawing.Size(203, 33)
        Me.btnPavementESALFG.TabIndex = 63
        Me.btnPavementESALFG.Text = "ESALs - Future Growth"
        Me.btnPavementESALFG.UseVisualStyleBackColor = True
        '
        'btnPavementESALDP
        '
        Me.btnPavementESALDP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPavementESALDP.Location = New System.Drawing.Point(12, 48)
        Me.btnPavementESALDP.Name = "btnPavementESALDP"
        Me.btnPavementESALDP.Size = New System.Drawing.Size(203, 33)
        Me.btnPavementESALDP.TabIndex = 62
        Me.btnPavementESALDP.Text = "ESALs - Design Period"
        Me.btnPavementESALDP.UseVisualStyleBackColor = True
        '
        'btnPavementESAL
        '
        Me.btnPavementESAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPavementESAL.Location = New System.Drawing.Point(12, 13)
        Me.btnPavementESAL.Name = "btnPavementESAL"
        Me.btnPavementESAL.Size = New System.Drawing.Size(203, 33)
        Me.btnPavementESAL.TabIndex = 61
        Me.btnPavementESAL.Text = "Equivalent Single Axle Loads"
        Me.btnPavementESAL.UseVisualStyleBackColor = True
        '
        'btnPavementRigidAs
        '
        Me.btnPavementRigidAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPavementRigidAs.Location = New System.Drawing.Point(12, 233)
        Me.btnPavementRigidAs.Name = "btnPavementRigidAs"
        Me.btnPavementRigidAs.Size = New System.Drawing.Size(203, 33)
        Me.btnPavementRigidAs.TabIndex = 67
        Me.btnPavementRigidAs.Text = "Area Steel - Rigid Pavement"
        Me.btnPavementRigidAs.UseVisualStyleBackColor = True
        '
        'btnFlexPvmntStabSoil
        '
        Me.btnFlexPvmntStabSoil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlexPvmntStabSoil.Location = New System.Drawing.Point(12, 307)
        Me.btnFlexPvmntStabSoil.Name = "btnFlexPvmntStabSoil"
        Me.btnFlexPvmntStabSoil.Size = New System.Drawing.Size(203, 33)
        Me.btnFlexPvmntStabSoil.TabIndex = 75
        Me.btnFlexPvmntStabSoil.Text = "Flex Pvmnt - Stabilized Soil"
        Me.btnFlexPvmntStabSoil.UseVisualStyleBackColor = True
        '
        'btnConcJointSpace
        '
        Me.btnConcJointSpace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConcJointSpace.Location = New System.Drawing.Point(12, 492)
        Me.btnConcJointSpace.Name = "btnConcJointSpace"
        Me.btnConcJointSpace.Size = New System.Drawing.Size(203, 33)
        Me.btnConcJointSpace.TabIndex = 74
        Me.btnConcJointSpace.Text = "Conc. Pvmnt - Length w/Reinf"
        Me.btnConcJointSpace.UseVisualStyleBackColor = True
        '
        'btnConcPvmntModSoil
        '
        Me.btnConcPvmntModSoil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConcPvmntModSoil.Location = New System.Drawing.Point(12, 455)
        Me.btnConcPvmntModSoil.Name = "btnConcPvmntModSoil"
        Me.btnConcPvmntModSoil.Size = New System.Drawing.Size(203, 33)
        Me.btnConcPvmntModSoil.TabIndex = 73
        Me.btnConcPvmntModSoil.Text = "Concrete Pvmnt - Mod. Soil"
        Me.btnConcPvmntModSoil.UseVisualStyleBackColor = True
        '
        'btnConcReinf
        '
        Me.btnConcReinf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConcReinf.Location = New System.Drawing.Point(12, 418)
        Me.btnConcReinf.Name = "btnConcReinf"
        Me.btnConcReinf.Size = New System.Drawing.Size(203, 33)
        Me.btnConcReinf.TabIndex = 72
        Me.btnConcReinf.Text = "Concrete Pvmnt - Reinforcement"
        Me.btnConcReinf.UseVisualStyleBackColor = True
        '
        'btnConcParking
        '
        Me.btnConcParking.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConcParking.Location = New System.Drawing.Point(12, 381)
        Me.btnConcParking.Name = "btnConcParking"
        Me.btnConcParking.Size = New System.Drawing.Size(203, 33)
        Me.btnConcParking.TabIndex = 71
        Me.btnConcParking.Text = "Concrete Pvmnt - Parking Lots"
        Me.btnConcParking.UseVisualStyleBackColor = True
        '
        'btnConcRds
        '
        Me.btnConcRds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConcRds.Location = New System.Drawing.Point(12, 344)
        Me.btnConcRds.Name = "btnConcRds"
        Me.btnConcRds.Size = New System.Drawing.Size(203, 33)
        Me.btnConcRds.TabIndex = 70
        Me.btnConcRds.Text = "Concrete Pavement - Roads"
        Me.btnConcRds.UseVisualStyleBackColor = True
        '
        'btnFlexPvmnt
        '
        Me.btnFlexPvmnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlexPvmnt.Location = New System.Drawing.Point(12, 270)
        Me.btnFlexPvmnt.Name = "btnFlexPvmnt"
        Me.btnFlexPvmnt.Size = New System.Drawing.Size(203, 33)
        Me.btnFlexPvmnt.TabIndex = 69
        Me.btnFlexPvmnt.Text = "Flexible Pavement"
        Me.btnFlexPvmnt.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(222, 270)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(410, 33)
        Me.Label3.TabIndex = 125
        Me.Label3.Text = "UFC design method - calculate the required thickness for flexible pavement."
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(222, 307)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(410, 33)
        Me.Label4.TabIndex = 126
        Me.Label4.Text = "UFC design method - calculate the required thickness for flexible pavement on a s" & _
            "tabilized soil subgrade."
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(222, 344)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(410, 33)
        Me.Label1.TabIndex = 127
        Me.Label1.Text = "UFC design method - calculate the required thickness for unreinforced rigid/concr" & _
            "ete pavement for roads and streets."
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(222, 381)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(410, 33)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = "UFC design method - calculate the required thickness for unreinforced rigid/concr" & _
            "ete pavement for concrete parking lots and open storage areas."
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(222, 418)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(410, 33)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "UFC design method - calculate the required thickness for steel reinforced rigid/c" & _
            "oncrete pavement."
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(222, 455)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(410, 33)
        Me.Label7.TabIndex = 130
        Me.Label7.Text = "UFC design method - calculate the required thickness for rigid/concrete pavement " & _
            "over modified/stabilized subgrade."
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(222, 492)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(410, 33)
        Me.Label8.TabIndex = 131
        Me.Label8.Text = "UFC design method - calculate the maximum length of steel reinforced rigid/concre" & _
            "te pavement."
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(222, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(410, 33)
        Me.Label9.TabIndex = 132
        Me.Label9.Text = "AASHTO design method - calculate the equivalent single (18 kip) axle load, (ESAL)" & _
            "."
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(222, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(410, 33)
        Me.Label10.TabIndex = 133
        Me.Label10.Text = "AASHTO design method - calculate the ESALs for a design period without any future" & _
            " growth."
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(222, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(410, 33)
        Me.Label11.TabIndex = 134
        Me.Label11.Text = "AASHTO design method - calculate the ESALs for a design period with a uniform gro" & _
            "wth rate each year."
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(222, 122)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(410, 33)
        Me.Label12.TabIndex = 135
        Me.Label12.Text = "AASHTO design method - calculate the structural number (SN) for a section of flex" & _
            "ible pavement."
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(222, 159)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(410, 33)
        Me.Label13.TabIndex = 136
        Me.Label13.Text = "AASHTO design method - calculate the ESAL loading for a trial design section of f" & _
            "lexible pavement."
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(222, 196)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(410, 33)
        Me.Label14.TabIndex = 137
        Me.Label14.Text = "AASHTO design method - calculate the ESAL loading for a trial design thickness of" & _
            " rigid concrete pavement."
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(222, 233)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(410, 33)
        Me.Label15.TabIndex = 138
        Me.Label15.Text = "AASHTO design method - calculate the required area of steel reinforcement of rigi" & _
            "d concrete pavement."
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(222, 568)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(410, 33)
        Me.Label2.TabIndex = 146
        Me.Label2.Text = "UFC design method - calculate the design base thicknesss required and subgrade fr" & _
            "ost penetration for flexible and rigid pavement, using the frost penetration me" & _
            "thod."
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(222, 531)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(410, 33)
        Me.Label16.TabIndex = 145
        Me.Label16.Text = "UFC design method - calculate the frost penetration depth for flexible and rigid " & _
            "pavement."
        '
        'btnFPBt
        '
        Me.btnFPBt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFPBt.Location = New System.Drawing.Point(12, 568)
        Me.btnFPBt.Name = "btnFPBt"
        Me.btnFPBt.Size = New System.Drawing.Size(203, 33)
        Me.btnFPBt.TabIndex = 144
        Me.btnFPBt.Text = "Pvmnt - Frost Pen Base Th"
        Me.btnFPBt.UseVisualStyleBackColor = True
        '
        'btnFP
        '
        Me.btnFP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFP.Location = New System.Drawing.Point(12, 531)
        Me.btnFP.Name = "btnFP"
        Me.btnFP.Size = New System.Drawing.Size(203, 33)
        Me.btnFP.TabIndex = 143
        Me.btnFP.Text = "Pvmnt - Frost Penetration Depth"
        Me.btnFP.UseVisualStyleBackColor = True
        '
        'frmPavement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 614)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.btnFPBt)
        Me.Controls.Add(Me.btnFP)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnFlexPvmntStabSoil)
        Me.Controls.Add(Me.btnConcJointSpace)
        Me.Controls.Add(Me.btnConcPvmntModSoil)
        Me.Controls.Add(Me.btnConcReinf)
        Me.Controls.Add(Me.btnConcParking)
        Me.Controls.Add(Me.btnConcRds)
        Me.Controls.Add(Me.btnFlexPvmnt)
        Me.Controls.Add(Me.btnPavementRigidAs)
        Me.Controls.Add(Me.btnPavementRigid)
        Me.Controls.Add(Me.btnPavementFlexible)
        Me.Controls.Add(Me.btnPavementSN)
        Me.Controls.Add(Me.btnPavementESALFG)
        Me.Controls.Add(Me.btnPavementESALDP)
        Me.Controls.Add(Me.btnPavementESAL)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPavement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CE CALC - Pavement Design - AASHTO and UFC Methods"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPavementRigid As System.Windows.Forms.Button
    Friend WithEvents btnPavementFlexible As System.Windows.Forms.Button
    Friend WithEvents btnPavementSN As System.Windows.Forms.Button
    Friend WithEvents btnPavementESALFG As System.Windows.Forms.Button
    Friend WithEvents btnPavementESALDP As System.Windows.Forms.Button
    Friend WithEvents btnPavementESAL As System.Windows.Forms.Button
    Friend WithEvents btnPavementRigidAs As System.Windows.Forms.Button
    Friend WithEvents btnFlexPvmntStabSoil As System.Windows.Forms.Button
    Friend WithEvents btnConcJointSpace As System.Windows.Forms.Button
    Friend WithEvents btnConcPvmntModSoil As System.Windows.Forms.Button
    Friend WithEvents btnConcReinf As System.Windows.Forms.Button
    Friend WithEvents btnConcParking As System.Windows.Forms.Button
    Friend WithEvents btnConcRds As System.Windows.Forms.Button
    Friend WithEvents btnFlexPvmnt As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnFPBt As System.Windows.Forms.Button
    Friend WithEvents btnFP As System.Windows.Forms.Button
End Class
