<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTraffic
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTraffic))
        Me.btnCrstVrtCrvPass = New System.Windows.Forms.Button()
        Me.btnStoppingSightDist = New System.Windows.Forms.Button()
        Me.btnCrstVrtCrvStop = New System.Windows.Forms.Button()
        Me.btnVrtCrvSagStop = New System.Windows.Forms.Button()
        Me.btnSkiddingDist = New System.Windows.Forms.Button()
        Me.btnMinCrvRad = New System.Windows.Forms.Button()
        Me.btnDegCrv = New System.Windows.Forms.Button()
        Me.btnRadius = New System.Windows.Forms.Button()
        Me.btnCrvL = New System.Windows.Forms.Button()
        Me.btnArcL = New System.Windows.Forms.Button()
        Me.btnChordLngth = New System.Windows.Forms.Button()
        Me.btnDistPItoPC = New System.Windows.Forms.Button()
        Me.btnTanOff = New System.Windows.Forms.Button()
        Me.btnIntAngle = New System.Windows.Forms.Button()
        Me.btnGrdChngeRt = New System.Windows.Forms.Button()
        Me.btnVertCrvPntEl = New System.Windows.Forms.Button()
        Me.btnVertCrvMidOrdDist = New System.Windows.Forms.Button()
        Me.btnSpirCrvReqL = New System.Windows.Forms.Button()
        Me.btnSpiralCrvLS = New System.Windows.Forms.Button()
        Me.btnSpiralCrvDeflAng = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnCrstVrtCrvPass
        '
        Me.btnCrstVrtCrvPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCrstVrtCrvPass.Location = New System.Drawing.Point(12, 12)
        Me.btnCrstVrtCrvPass.Name = "btnCrstVrtCrvPass"
        Me.btnCrstVrtCrvPass.Size = New System.Drawing.Size(203, 29)
        Me.btnCrstVrtCrvPass.TabIndex = 0
        Me.btnCrstVrtCrvPass.Text = "Passing Sight - Crest Curve"
        Me.btnCrstVrtCrvPass.UseVisualStyleBackColor = True
        '
        'btnStoppingSightDist
        '
        Me.btnStoppingSightDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStoppingSightDist.Location = New System.Drawing.Point(12, 43)
        Me.btnStoppingSightDist.Name = "btnStoppingSightDist"
        Me.btnStoppingSightDist.Size = New System.Drawing.Size(203, 29)
        Me.btnStoppingSightDist.TabIndex = 1
        Me.btnStoppingSightDist.Text = "Stopping Sight Distance"
        Me.btnStoppingSightDist.UseVisualStyleBackColor = True
        '
        'btnCrstVrtCrvStop
        '
        Me.btnCrstVrtCrvStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCrstVrtCrvStop.Location = New System.Drawing.Point(12, 74)
        Me.btnCrstVrtCrvStop.Name = "btnCrstVrtCrvStop"
        Me.btnCrstVrtCrvStop.Size = New System.Drawing.Size(203, 29)
        Me.btnCrstVrtCrvStop.TabIndex = 2
        Me.btnCrstVrtCrvStop.Text = "Stopping Sight - Crest Curve"
        Me.btnCrstVrtCrvStop.UseVisualStyleBackColor = True
        '
        'btnVrtCrvSagStop
        '
        Me.btnVrtCrvSagStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVrtCrvSagStop.Location = New System.Drawing.Point(12, 105)
        Me.btnVrtCrvSagStop.Name = "btnVrtCrvSagStop"
        Me.btnVrtCrvSagStop.Size = New System.Drawing.Size(203, 29)
        Me.btnVrtCrvSagStop.TabIndex = 3
        Me.btnVrtCrvSagStop.Text = "Stopping Sight - Sag Curve"
        Me.btnVrtCrvSagStop.UseVisualStyleBackColor = True
        '
        'btnSkiddingDist
        '
        Me.btnSkiddingDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkiddingDist.Location = New System.Drawing.Point(12, 136)
        Me.btnSkiddingDist.Name = "btnSkiddingDist"
        Me.btnSkiddingDist.Size = New System.Drawing.Size(203, 29)
        Me.btnSkiddingDist.TabIndex = 4
        Me.btnSkiddingDist.Text = "Skidding Distance"
        Me.btnSkiddingDist.UseVisualStyleBackColor = True
        '
        'btnMinCrvRad
        '
        Me.btnMinCrvRad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMinCrvRad.Location = New System.Drawing.Point(12, 167)
        Me.btnMinCrvRad.Name = "btnMinCrvRad"
        Me.btnMinCrvRad.Size = New System.Drawing.Size(203, 29)
        Me.btnMinCrvRad.TabIndex = 5
        Me.btnMinCrvRad.Text = "Minimum Curve Radius"
        Me.btnMinCrvRad.UseVisualStyleBackColor = True
        '
        'btnDegCrv
        '
        Me.btnDegCrv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDegCrv.Location = New System.Drawing.Point(12, 198)
        Me.btnDegCrv.Name = "btnDegCrv"
        Me.btnDegCrv.Size = New System.Drawing.Size(203, 29)
        Me.btnDegCrv.TabIndex = 6
        Me.btnDegCrv.Text = "Degree of Curve"
        Me.btnDegCrv.UseVisualStyleBackColor = True
        '
        'btnRadius
        '
        Me.btnRadius.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRadius.Location = New System.Drawing.Point(12, 229)
        Me.btnRadius.Name = "btnRadius"
        Me.btnRadius.Size = New System.Drawing.Size(203, 29)
        Me.btnRadius.TabIndex = 7
        Me.btnRadius.Text = "Radius from Degree of Curve"
        Me.btnRadius.UseVisualStyleBackColor = True
        '
        'btnCrvL
        '
        Me.btnCrvL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCrvL.Location = New System.Drawing.Point(12, 260)
        Me.btnCrvL.Name = "btnCrvL"
        Me.btnCrvL.Size = New System.Drawing.Size(203, 29)
        Me.btnCrvL.TabIndex = 8
        Me.btnCrvL.Text = "Length of Curve"
        Me.btnCrvL.UseVisualStyleBackColor = True
        '
        'btnArcL
        '
        Me.btnArcL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArcL.Location = New System.Drawing.Point(12, 291)
        Me.btnArcL.Name = "btnArcL"
        Me.btnArcL.Size = New System.Drawing.Size(203, 29)
        Me.btnArcL.TabIndex = 9
        Me.btnArcL.Text = "Central Angle for Arc Length"
        Me.btnArcL.UseVisualStyleBackColor = True
        '
        'btnChordLngth
        '
        Me.btnChordLngth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChordLngth.Location = New System.Drawing.Point(12, 322)
        Me.btnChordLngth.Name = "btnChordLngth"
        Me.btnChordLngth.Size = New System.Drawing.Size(203, 29)
        Me.btnChordLngth.TabIndex = 10
        Me.btnChordLngth.Text = "Chord Length of a Curve"
        Me.btnChordLngth.UseVisualStyleBackColor = True
        '
        'btnDistPItoPC
        '
        Me.btnDistPItoPC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDistPItoPC.Location = New System.Drawing.Point(12, 353)
        Me.btnDistPItoPC.Name = "btnDistPItoPC"
        Me.btnDistPItoPC.Size = New System.Drawing.Size(203, 29)
        Me.btnDistPItoPC.TabIndex = 11
        Me.btnDistPItoPC.Text = "Distance From PI to PC or PT"
        Me.btnDistPItoPC.UseVisualStyleBackColor = True
        '
        'btnTanOff
        '
        Me.btnTanOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTanOff.Location = New System.Drawing.Point(12, 384)
        Me.btnTanOff.Name = "btnTanOff"
        Me.btnTanOff.Size = New System.Drawing.Size(203, 29)
        Me.btnTanOff.TabIndex = 12
        Me.btnTanOff.Text = "Tangent Offset Distance"
        Me.btnTanOff.UseVisualStyleBackColor = True
        '
        'btnIntAngle
        '
        Me.btnIntAngle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIntAngle.Location = New System.Drawing.Point(12, 415)
        Me.btnIntAngle.Name = "btnIntAngle"
        Me.btnIntAngle.Size = New System.Drawing.Size(203, 29)
        Me.btnIntAngle.TabIndex = 13
        Me.btnIntAngle.Text = "Interior Angle to Tan. Offset"
        Me.btnIntAngle.UseVisualStyleBackColor = True
        '
        'btnGrdChngeRt
        '
        Me.btnGrdChngeRt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrdChngeRt.Location = New System.Drawing.Point(12, 446)
        Me.btnGrdChngeRt.Name = "btnGrdChngeRt"
        Me.btnGrdChngeRt.Size = New System.Drawing.Size(203, 29)
        Me.btnGrdChngeRt.TabIndex = 14
        Me.btnGrdChngeRt.Text = "Rate of Grade Change"
        Me.btnGrdChngeRt.UseVisualStyleBackColor = True
        '
        'btnVertCrvPntEl
        '
        Me.btnVertCrvPntEl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVertCrvPntEl.Location = New System.Drawing.Point(12, 477)
        Me.btnVertCrvPntEl.Name = "btnVertCrvPntEl"
        Me.btnVertCrvPntEl.Size = New System.Drawing.Size(203, 29)
        Me.btnVertCrvPntEl.TabIndex = 15
        Me.btnVertCrvPntEl.Text = "Vert. Curve Point Elevation"
        Me.btnVertCrvPntEl.UseVisualStyleBackColor = True
        '
        'btnVertCrvMidOrdDist
        '
        Me.btnVertCrvMidOrdDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVertCrvMidOrdDist.Location = New System.Drawing.Point(12, 508)
        Me.btnVertCrvMidOrdDist.Name = "btnVertCrvMidOrdDist"
        Me.btnVertCrvMidOrdDist.Size = New System.Drawing.Size(203, 29)
        Me.btnVertCrvMidOrdDist.TabIndex = 16
        Me.btnVertCrvMidOrdDist.Text = "Middle Ordinate Distance"
        Me.btnVertCrvMidOrdDist.UseVisualStyleBackColor = True
        '
        'btnSpirCrvReqL
        '
        Me.btnSpirCrvReqL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpirCrvReqL.Location = New System.Drawing.Point(12, 539)
        Me.btnSpirCrvReqL.Name = "btnSpirCrvReqL"
        Me.btnSpirCrvReqL.Size = New System.Drawing.Size(203, 29)
        Me.btnSpirCrvReqL.TabIndex = 17
        Me.btnSpirCrvReqL.Text = "Required Length of Spiral"
        Me.btnSpirCrvReqL.UseVisualStyleBackColor = True
        '
        'btnSpiralCrvLS
        '
        Me.btnSpiralCrvLS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpiralCrvLS.Location = New System.Drawing.Point(12, 570)
        Me.btnSpiralCrvLS.Name = "btnSpiralCrvLS"
        Me.btnSpiralCrvLS.Size = New System.Drawing.Size(203, 29)
        Me.btnSpiralCrvLS.TabIndex = 18
        Me.btnSpiralCrvLS.Text = "Length of Spiral"
        Me.btnSpiralCrvLS.UseVisualStyleBackColor = True
        '
        'btnSpiralCrvDeflAng
        '
        Me.btnSpiralCrvDeflAng.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpiralCrvDeflAng.Location = New System.Drawing.Point(12, 601)
        Me.btnSpiralCrvDeflAng.Name = "btnSpiralCrvDeflAng"
        Me.btnSpiralCrvDeflAng.Size = New System.Drawing.Size(203, 29)
        Me.btnSpiralCrvDeflAng.TabIndex = 19
        Me.btnSpiralCrvDeflAng.Text = "Deflection Angle For Spiral"
        Me.btnSpiralCrvDeflAng.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(222, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(410, 29)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Traffic design - calculate the minimum length of a crest vertical curve for pass" & _
            "ing sight distance."
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(222, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(410, 29)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Traffic design - calculate the stopping sight distance from the design speed, ro" & _
            "ad grade and skidding friction."
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(222, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(410, 29)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Traffic design - calculate the minimum length of a crest vertical curve for stop" & _
            "ping sight distance."
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(222, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(410, 29)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Traffic design - calculate the minimum length of a sag vertical curve for stoppi" & _
            "ng sight distance."
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(222, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(410, 29)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Traffic design - calculate the skidding distance from the design speed, road gra" & _
            "de and skidding friction."
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(222, 167)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(410, 29)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Traffic design - calculate the minimum curve radius from the design speed and th" & _
            "e maximum banking angle."
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(222, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(410, 29)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Horizontal curves - calculate the degree of curve from the radius of curve."
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(222, 229)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(410, 29)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Horizontal curves - calculate the radius of curve from the degree of curve."
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(222, 260)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(410, 29)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Horizontal curves - calculate the length of curve from the radius and the interi" & _
            "or angle."
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(222, 291)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(410, 29)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Horizontal curves - calculate the central angle from the arc length and the radi" & _
            "us."
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(222, 322)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(410, 29)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "Horizontal curves - calculate the chord length from the radius and the interior " & _
            "angle."
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(222, 353)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(410, 29)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Horizontal curves - calculate the tangent distance from the PI to the PC or PT."
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(222, 384)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(410, 29)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "Horizontal curves - calculate the distance along the tangent and the offset dist" & _
            "ance to a point on the curve."
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(222, 415)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(410, 29)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Horizontal curves - calculate the interior angle to a tangent offset point on th" & _
            "e curve."
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(222, 446)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(410, 29)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "Vertical curves - calculate the rate of grade change from the two grades and the" & _
            " length of curve."
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(222, 477)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(410, 29)
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "Vertical curves - calculate the elevation of a point on a vertical curve."
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(222, 508)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(410, 29)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "Vertical curves - calculate the middle ordinate distance of a vertical curve."
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(222, 539)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(410, 29)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "Spiral curves - calculate the required length of spiral from the design speed an" & _
            "d the curve radius."
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(222, 570)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(410, 29)
        Me.Label19.TabIndex = 38
        Me.Label19.Text = "Spiral curves - calculate the length of spiral from the average degree of spiral" & _
            " and the diameter."
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(222, 601)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(410, 29)
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "Spiral curves - calculate the deflection angle to a point on a spiral curve."
        '
        'frmTraffic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 642)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.btnCrstVrtCrvPass)
        Me.Controls.Add(Me.btnStoppingSightDist)
        Me.Controls.Add(Me.btnCrstVrtCrvStop)
        Me.Controls.Add(Me.btnVrtCrvSagStop)
        Me.Controls.Add(Me.btnSkiddingDist)
        Me.Controls.Add(Me.btnMinCrvRad)
        Me.Controls.Add(Me.btnDegCrv)
        Me.Controls.Add(Me.btnRadius)
        Me.Controls.Add(Me.btnCrvL)
        Me.Controls.Add(Me.btnArcL)
        Me.Controls.Add(Me.btnChordLngth)
        Me.Controls.Add(Me.btnDistPItoPC)
        Me.Controls.Add(Me.btnTanOff)
        Me.Controls.Add(Me.btnIntAngle)
        Me.Controls.Add(Me.btnGrdChngeRt)
        Me.Controls.Add(Me.btnVertCrvPntEl)
        Me.Controls.Add(Me.btnVertCrvMidOrdDist)
        Me.Controls.Add(Me.btnSpirCrvReqL)
        Me.Controls.Add(Me.btnSpiralCrvLS)
        Me.Controls.Add(Me.btnSpiralCrvDeflAng)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTraffic"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Traffic and Road Geometry"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCrstVrtCrvPass As System.Windows.Forms.Button
    Friend WithEvents btnStoppingSightDist As System.Windows.Forms.Button
    Friend WithEvents btnCrstVrtCrvStop As System.Windows.Forms.Button
    Friend WithEvents btnVrtCrvSagStop As System.Windows.Forms.Button
    Friend WithEvents btnSkiddingDist As System.Windows.Forms.Button
    Friend WithEvents btnMinCrvRad As System.Windows.Forms.Button
    Friend WithEvents btnDegCrv As System.Windows.Forms.Button
    Friend WithEvents btnRadius As System.Windows.Forms.Button
    Friend WithEvents btnCrvL As System.Windows.Forms.Button
    Friend WithEvents btnArcL As System.Windows.Forms.Button
    Friend WithEvents btnChordLngth As System.Windows.Forms.Button
    Friend WithEvents btnDistPItoPC As System.Windows.Forms.Button
    Friend WithEvents btnTanOff As System.Windows.Forms.Button
    Friend WithEvents btnIntAngle As System.Windows.Forms.Button
    Friend WithEvents btnGrdChngeRt As System.Windows.Forms.Button
    Friend WithEvents btnVertCrvPntEl As System.Windows.Forms.Button
    Friend WithEvents btnVertCrvMidOrdDist As System.Windows.Forms.Button
    Friend WithEvents btnSpirCrvReqL As System.Windows.Forms.Button
    Friend WithEvents btnSpiralCrvLS As System.Windows.Forms.Button
    Friend WithEvents btnSpiralCrvDeflAng As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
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
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
End Class
