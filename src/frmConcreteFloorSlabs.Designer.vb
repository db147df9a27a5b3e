<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConcreteFloorSlabs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConcreteFloorSlabs))
        Me.btnFloorsModSoil = New System.Windows.Forms.Button
        Me.btnFloorsTL = New System.Windows.Forms.Button
        Me.btnFloorStaLL = New System.Windows.Forms.Button
        Me.btnFloorSlabLength = New System.Windows.Forms.Button
        Me.btnFloorsReinForce = New System.Windows.Forms.Button
        Me.btnStaLLth = New System.Windows.Forms.Button
        Me.btnFlexStrength = New System.Windows.Forms.Button
        Me.btnEdgeWallLoadTh = New System.Windows.Forms.Button
        Me.btnFiberDeflection = New System.Windows.Forms.Button
        Me.btnCtrWallLoadTh = New System.Windows.Forms.Button
        Me.btnCtrWallLoad = New System.Windows.Forms.Button
        Me.btnEdgeWallLoad = New System.Windows.Forms.Button
        Me.btnFiberReinf = New System.Windows.Forms.Button
        Me.btnAllowDefl = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnFloorsModSoil
        '
        Me.btnFloorsModSoil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFloorsModSoil.Location = New System.Drawing.Point(12, 138)
        Me.btnFloorsModSoil.Name = "btnFloorsModSoil"
        Me.btnFloorsModSoil.Size = New System.Drawing.Size(203, 33)
        Me.btnFloorsModSoil.TabIndex = 55
        Me.btnFloorsModSoil.Text = "Floors on Modified Soil "
        Me.btnFloorsModSoil.UseVisualStyleBackColor = True
        '
        'btnFloorsTL
        '
        Me.btnFloorsTL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFloorsTL.Location = New System.Drawing.Point(12, 101)
        Me.btnFloorsTL.Name = "btnFloorsTL"
        Me.btnFloorsTL.Size = New System.Drawing.Size(203, 33)
        Me.btnFloorsTL.TabIndex = 54
        Me.btnFloorsTL.Text = "Floors - Traffic Loads"
        Me.btnFloorsTL.UseVisualStyleBackColor = True
        '
        'btnFloorStaLL
        '
        Me.btnFloorStaLL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFloorStaLL.Location = New System.Drawing.Point(12, 27)
        Me.btnFloorStaLL.Name = "btnFloorStaLL"
        Me.btnFloorStaLL.Size = New System.Drawing.Size(203, 33)
        Me.btnFloorStaLL.TabIndex = 53
        Me.btnFloorStaLL.Text = "Floors - Max. Stationary LL"
        Me.btnFloorStaLL.UseVisualStyleBackColor = True
        '
        'btnFloorSlabLength
        '
        Me.btnFloorSlabLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFloorSlabLength.Location = New System.Drawing.Point(12, 175)
        Me.btnFloorSlabLength.Name = "btnFloorSlabLength"
        Me.btnFloorSlabLength.Size = New System.Drawing.Size(203, 33)
        Me.btnFloorSlabLength.TabIndex = 48
        Me.btnFloorSlabLength.Text = "Floors - Reinforced Slab Length"
        Me.btnFloorSlabLength.UseVisualStyleBackColor = True
        '
        'btnFloorsReinForce
        '
        Me.btnFloorsReinForce.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFloorsReinForce.Location = New System.Drawing.Point(12, 212)
        Me.btnFloorsReinForce.Name = "btnFloorsReinForce"
        Me.btnFloorsReinForce.Size = New System.Drawing.Size(203, 33)
        Me.btnFloorsReinForce.TabIndex = 61
        Me.btnFloorsReinForce.Text = "Floors - Required Reinforcement "
        Me.btnFloorsReinForce.UseVisualStyleBackColor = True
        '
        'btnStaLLth
        '
        Me.btnStaLLth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStaLLth.Location = New System.Drawing.Point(12, 64)
        Me.btnStaLLth.Name = "btnStaLLth"
        Me.btnStaLLth.Size = New System.Drawing.Size(203, 33)
        Me.btnStaLLth.TabIndex = 62
        Me.btnStaLLth.Text = "Floors - Thickness For Sta. LL"
        Me.btnStaLLth.UseVisualStyleBackColor = True
        '
        'btnFlexStrength
        '
        Me.btnFlexStrength.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlexStrength.Location = New System.Drawing.Point(12, 249)
        Me.btnFlexStrength.Name = "btnFlexStrength"
        Me.btnFlexStrength.Size = New System.Drawing.Size(203, 33)
        Me.btnFlexStrength.TabIndex = 63
        Me.btnFlexStrength.Text = "Concrete - Flexural Strength"
        Me.btnFlexStrength.UseVisualStyleBackColor = True
        '
        'btnEdgeWallLoadTh
        '
        Me.btnEdgeWallLoadTh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdgeWallLoadTh.Location = New System.Drawing.Point(12, 323)
        Me.btnEdgeWallLoadTh.Name = "btnEdgeWallLoadTh"
        Me.btnEdgeWallLoadTh.Size = New System.Drawing.Size(203, 33)
        Me.btnEdgeWallLoadTh.TabIndex = 69
        Me.btnEdgeWallLoadTh.Text = "Floors - Edge Wall Ld Thickness"
        Me.btnEdgeWallLoadTh.UseVisualStyleBackColor = True
        '
        'btnFiberDeflection
        '
        Me.btnFiberDeflection.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiberDeflection.Location = New System.Drawing.Point(12, 471)
        Me.btnFiberDeflection.Name = "btnFiberDeflection"
        Me.btnFiberDeflection.Size = New System.Drawing.Size(203, 33)
        Me.btnFiberDeflection.TabIndex = 68
        Me.btnFiberDeflection.Text = "Floors - Fiber Deflection"
        Me.btnFiberDeflection.UseVisualStyleBackColor = True
        '
        'btnCtrWallLoadTh
        '
        Me.btnCtrWallLoadTh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrWallLoadTh.Location = New System.Drawing.Point(12, 397)
        Me.btnCtrWallLoadTh.Name = "btnCtrWallLoadTh"
        Me.btnCtrWallLoadTh.Size = New System.Drawing.Size(203, 33)
        Me.btnCtrWallLoadTh.TabIndex = 67
        Me.btnCtrWallLoadTh.Text = "Floors - Ctr Wall Ld Thickness"
        Me.btnCtrWallLoadTh.UseVisualStyleBackColor = True
        '
        'btnCtrWallLoad
        '
        Me.btnCtrWallLoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrWallLoad.Location = New System.Drawing.Point(12, 360)
        Me.btnCtrWallLoad.Name = "btnCtrWallLoad"
        Me.btnCtrWallLoad.Size = New System.Drawing.Size(203, 33)
        Me.btnCtrWallLoad.TabIndex = 66
        Me.btnCtrWallLoad.Text = "Floors - Center/Joint Wall Load"
        Me.btnCtrWallLoad.UseVisualStyleBackColor = True
        '
        'btnEdgeWallLoad
        '
        Me.btnEdgeWallLoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdgeWallLoad.Location = New System.Drawing.Point(12, 286)
        Me.btnEdgeWallLoad.Name = "btnEdgeWallLoad"
        Me.btnEdgeWallLoad.Size = New System.Drawing.Size(203, 33)
        Me.btnEdgeWallLoad.TabIndex = 65
        Me.btnEdgeWallLoad.Text = "Floors - Max. Edge Wall Load"
        Me.btnEdgeWallLoad.UseVisualStyleBackColor = True
        '
        'btnFiberReinf
        '
        Me.btnFiberReinf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiberReinf.Location = New System.Drawing.Point(12, 434)
        Me.btnFiberReinf.Name = "btnFiberReinf"
        Me.btnFiberReinf.Size = New System.Drawing.Size(203, 33)
        Me.btnFiberReinf.TabIndex = 64
        Me.btnFiberReinf.Text = "Floors - Fiber Reinforcement"
        Me.btnFiberReinf.UseVisualStyleBackColor = True
        '
        'btnAllowDefl
        '
        Me.btnAllowDefl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllowDefl.Location = New System.Drawing.Point(12, 508)
        Me.btnAllowDefl.Name = "btnAllowDefl"
        Me.btnAllowDefl.Size = New System.Drawing.Size(203, 33)
        Me.btnAllowDefl.TabIndex = 70
        Me.btnAllowDefl.Text = "Floors - Fiber Allowable Defl."
        Me.btnAllowDefl.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(222, 434)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(410, 33)
        Me.Label15.TabIndex = 84
        Me.Label15.Text = "Calculate the minimum thickness of a fiber reinforced concrete slab-on-grade to s" & _
            "upport traffic loads."
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(222, 397)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(410, 33)
        Me.Label12.TabIndex = 83
        Me.Label12.Text = "Calculate the required thickness at the center or at the joint of a concrete slab" & _
            "-on-grade floor to support a wall load."
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(222, 360)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(410, 33)
        Me.Label11.TabIndex = 82
        Me.Label11.Text = "Calculate the maximum wall load that the concrete slab-on-grade floor can support" & _
            " at the center of the slab or at a joint in the slab."
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(222, 323)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(410, 33)
        Me.Label10.TabIndex = 81
        Me.Label10.Text = "Calculate the thickness of the edge of a concrete slab-on-grade floor required to" & _
            " support a wall load."
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(222, 286)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(410, 33)
        Me.Label9.TabIndex = 80
        Me.Label9.Text = "Calculate the maximum wall load the edge of a concrete slab-on-grade floor can su" & _
            "pport."
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(222, 249)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(410, 33)
        Me.Label8.TabIndex = 79
        Me.Label8.Text = "Approximate/Estimate the flexural strength (S'c) for concrete from its 28 day com" & _
            "pressive strength (f'c)."
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(222, 212)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(410, 33)
        Me.Label7.TabIndex = 78
        Me.Label7.Text = "Calculate the minimum steel reinforcement required to reduce the required concret" & _
            "e slab-on-grade floor thickness by two or three inches."
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(222, 175)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(410, 33)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "Calculate the maximum length of steel reinforced concrete slab-on-grade floors,"
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(222, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(410, 33)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "Calculate the required floor thickness for a concrete slab-on-grade floor support" & _
            "ed by a stabilized/modified soil subgrade."
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(222, 101)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(410, 33)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "Calculate the required concrete slab-on-grade floor thickness required to support" & _
            " traffic loads."
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(222, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(410, 33)
        Me.Label3.TabIndex = 74
        Me.Label3.Text = "Calculate the thickness for a concrete slab-on-grade floor to support a given Sta" & _
            "tionary Live Load."
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(222, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(410, 33)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "Calculate the maximum stationary live load that a concrete slab-on-grade floor ca" & _
            "n support."
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(222, 471)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(410, 33)
        Me.Label13.TabIndex = 85
        Me.Label13.Text = "Calculate the deflection of a fiber reinforced concrete slab-on-grade floor under" & _
            " traffic loading."
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(222, 508)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(410, 33)
        Me.Label14.TabIndex = 86
        Me.Label14.Text = "Calculate the allowable deflection for a fiber reinforced concrete slab-on-grade " & _
            "floor."
        '
        'frmConcreteFloorSlabs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 594)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label15)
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
        Me.Controls.Add(Me.btnAllowDefl)
        Me.Controls.Add(Me.btnEdgeWallLoadTh)
        Me.Controls.Add(Me.btnFiberDeflection)
        Me.Controls.Add(Me.btnCtrWallLoadTh)
        Me.Controls.Add(Me.btnCtrWallLoad)
        Me.Controls.Add(Me.btnEdgeWallLoad)
        Me.Controls.Add(Me.btnFiberReinf)
        Me.Controls.Add(Me.btnFlexStrength)
        Me.Controls.Add(Me.btnStaLLth)
        Me.Controls.Add(Me.btnFloorsReinForce)
        Me.Controls.Add(Me.btnFloorsModSoil)
        Me.Controls.Add(Me.btnFloorsTL)
        Me.Controls.Add(Me.btnFloorStaLL)
        Me.Controls.Add(Me.btnFloorSlabLength)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmConcreteFloorSlabs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CE CALC - Design of Concrete Floor Slabs on Grade"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnFloorsModSoil As System.Windows.Forms.Button
    Friend WithEvents btnFloorsTL As System.Windows.Forms.Button
    Friend WithEvents btnFloorStaLL As System.Windows.Forms.Button
    Friend WithEvents btnFloorSlabLength As System.Windows.Forms.Button
    Friend WithEvents btnFloorsReinForce As System.Windows.Forms.Button
    Friend WithEvents btnStaLLth As System.Windows.Forms.Button
    Friend WithEvents btnFlexStrength As System.Windows.Forms.Button
    Friend WithEvents btnEdgeWallLoadTh As System.Windows.Forms.Button
    Friend WithEvents btnFiberDeflection As System.Windows.Forms.Button
    Friend WithEvents btnCtrWallLoadTh As System.Windows.Forms.Button
    Friend WithEvents btnCtrWallLoad As System.Windows.Forms.Button
    Friend WithEvents btnEdgeWallLoad As System.Windows.Forms.Button
    Friend WithEvents btnFiberReinf As System.Windows.Forms.Button
    Friend WithEvents btnAllowDefl As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
