<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmCarte
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Label1_94 As System.Windows.Forms.Label
	Public WithEvents Label1_93 As System.Windows.Forms.Label
	Public WithEvents Label1_92 As System.Windows.Forms.Label
	Public WithEvents Label1_91 As System.Windows.Forms.Label
	Public WithEvents Label1_90 As System.Windows.Forms.Label
	Public WithEvents Label1_89 As System.Windows.Forms.Label
	Public WithEvents Label1_88 As System.Windows.Forms.Label
	Public WithEvents Label1_87 As System.Windows.Forms.Label
	Public WithEvents Label1_86 As System.Windows.Forms.Label
	Public WithEvents Label1_85 As System.Windows.Forms.Label
	Public WithEvents Label1_84 As System.Windows.Forms.Label
	Public WithEvents Label1_83 As System.Windows.Forms.Label
	Public WithEvents Label1_82 As System.Windows.Forms.Label
	Public WithEvents Label1_81 As System.Windows.Forms.Label
	Public WithEvents Label1_80 As System.Windows.Forms.Label
	Public WithEvents Label1_79 As System.Windows.Forms.Label
	Public WithEvents Label1_78 As System.Windows.Forms.Label
	Public WithEvents Label1_77 As System.Windows.Forms.Label
	Public WithEvents Label1_76 As System.Windows.Forms.Label
	Public WithEvents Label1_75 As System.Windows.Forms.Label
	Public WithEvents Label1_74 As System.Windows.Forms.Label
	Public WithEvents Label1_73 As System.Windows.Forms.Label
	Public WithEvents Label1_72 As System.Windows.Forms.Label
	Public WithEvents Label1_71 As System.Windows.Forms.Label
	Public WithEvents Label1_70 As System.Windows.Forms.Label
	Public WithEvents Label1_69 As System.Windows.Forms.Label
	Public WithEvents Label1_68 As System.Windows.Forms.Label
	Public WithEvents Label1_67 As System.Windows.Forms.Label
	Public WithEvents Label1_66 As System.Windows.Forms.Label
	Public WithEvents Label1_65 As System.Windows.Forms.Label
	Public WithEvents Label1_64 As System.Windows.Forms.Label
	Public WithEvents Label1_63 As System.Windows.Forms.Label
	Public WithEvents Label1_62 As System.Windows.Forms.Label
	Public WithEvents Label1_61 As System.Windows.Forms.Label
	Public WithEvents Label1_60 As System.Windows.Forms.Label
	Public WithEvents Label1_59 As System.Windows.Forms.Label
	Public WithEvents Label1_58 As System.Windows.Forms.Label
	Public WithEvents Label1_57 As System.Windows.Forms.Label
	Public WithEvents Label1_56 As System.Windows.Forms.Label
	Public WithEvents Label1_55 As System.Windows.Forms.Label
	Public WithEvents Label1_54 As System.Windows.Forms.Label
	Public WithEvents Label1_53 As System.Windows.Forms.Label
	Public WithEvents Label1_52 As System.Windows.Forms.Label
	Public WithEvents Label1_51 As System.Windows.Forms.Label
	Public WithEvents Label1_50 As System.Windows.Forms.Label
	Public WithEvents Label1_49 As System.Windows.Forms.Label
	Public WithEvents Label1_48 As System.Windows.Forms.Label
	Public WithEvents Label1_47 As System.Windows.Forms.Label
	Public WithEvents Label1_46 As System.Windows.Forms.Label
	Public WithEvents Label1_45 As System.Windows.Forms.Label
	Public WithEvents Label1_44 As System.Windows.Forms.Label
	Public WithEvents Label1_43 As System.Windows.Forms.Label
	Public WithEvents Label1_42 As System.Windows.Forms.Label
	Public WithEvents Label1_41 As System.Windows.Forms.Label
	Public WithEvents Label1_40 As System.Windows.Forms.Label
	Public WithEvents Label1_39 As System.Windows.Forms.Label
	Public WithEvents Label1_38 As System.Windows.Forms.Label
	Public WithEvents Label1_37 As System.Windows.Forms.Label
	Public WithEvents Label1_36 As System.Windows.Forms.Label
	Public WithEvents Label1_35 As System.Windows.Forms.Label
	Public WithEvents Label1_34 As System.Windows.Forms.Label
	Public WithEvents Label1_33 As System.Windows.Forms.Label
	Public WithEvents Label1_32 As System.Windows.Forms.Label
	Public WithEvents Label1_31 As System.Windows.Forms.Label
	Public WithEvents Label1_30 As System.Windows.Forms.Label
	Public WithEvents Label1_29 As System.Windows.Forms.Label
	Public WithEvents Label1_28 As System.Windows.Forms.Label
	Public WithEvents Label1_27 As System.Windows.Forms.Label
	Public WithEvents Label1_26 As System.Windows.Forms.Label
	Public WithEvents Label1_25 As System.Windows.Forms.Label
	Public WithEvents Label1_24 As System.Windows.Forms.Label
	Public WithEvents Label1_23 As System.Windows.Forms.Label
	Public WithEvents Label1_22 As System.Windows.Forms.Label
	Public WithEvents Label1_21 As System.Windows.Forms.Label
	Public WithEvents Label1_20 As System.Windows.Forms.Label
	Public WithEvents Label1_19 As System.Windows.Forms.Label
	Public WithEvents Label1_18 As System.Windows.Forms.Label
	Public WithEvents Label1_17 As System.Windows.Forms.Label
	Public WithEvents Label1_16 As System.Windows.Forms.Label
	Public WithEvents Label1_15 As System.Windows.Forms.Label
	Public WithEvents Label1_14 As System.Windows.Forms.Label
	Public WithEvents Label1_13 As System.Windows.Forms.Label
	Public WithEvents Label1_12 As System.Windows.Forms.Label
	Public WithEvents Label1_11 As System.Windows.Forms.Label
	Public WithEvents Label1_10 As System.Windows.Forms.Label
	Public WithEvents Label1_09 As System.Windows.Forms.Label
	Public WithEvents Label1_08 As System.Windows.Forms.Label
	Public WithEvents Label1_07 As System.Windows.Forms.Label
	Public WithEvents Label1_06 As System.Windows.Forms.Label
	Public WithEvents Label1_05 As System.Windows.Forms.Label
	Public WithEvents Label1_04 As System.Windows.Forms.Label
	Public WithEvents Label1_03 As System.Windows.Forms.Label
	Public WithEvents Label1_02 As System.Windows.Forms.Label
	Public WithEvents Label1_01 As System.Windows.Forms.Label
	Public WithEvents Label1_00 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCarte))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Command1 = New System.Windows.Forms.Button
        Me.Label1_94 = New System.Windows.Forms.Label
        Me.Label1_93 = New System.Windows.Forms.Label
        Me.Label1_92 = New System.Windows.Forms.Label
        Me.Label1_91 = New System.Windows.Forms.Label
        Me.Label1_90 = New System.Windows.Forms.Label
        Me.Label1_89 = New System.Windows.Forms.Label
        Me.Label1_88 = New System.Windows.Forms.Label
        Me.Label1_87 = New System.Windows.Forms.Label
        Me.Label1_86 = New System.Windows.Forms.Label
        Me.Label1_85 = New System.Windows.Forms.Label
        Me.Label1_84 = New System.Windows.Forms.Label
        Me.Label1_83 = New System.Windows.Forms.Label
        Me.Label1_82 = New System.Windows.Forms.Label
        Me.Label1_81 = New System.Windows.Forms.Label
        Me.Label1_80 = New System.Windows.Forms.Label
        Me.Label1_79 = New System.Windows.Forms.Label
        Me.Label1_78 = New System.Windows.Forms.Label
        Me.Label1_77 = New System.Windows.Forms.Label
        Me.Label1_76 = New System.Windows.Forms.Label
        Me.Label1_75 = New System.Windows.Forms.Label
        Me.Label1_74 = New System.Windows.Forms.Label
        Me.Label1_73 = New System.Windows.Forms.Label
        Me.Label1_72 = New System.Windows.Forms.Label
        Me.Label1_71 = New System.Windows.Forms.Label
        Me.Label1_70 = New System.Windows.Forms.Label
        Me.Label1_69 = New System.Windows.Forms.Label
        Me.Label1_68 = New System.Windows.Forms.Label
        Me.Label1_67 = New System.Windows.Forms.Label
        Me.Label1_66 = New System.Windows.Forms.Label
        Me.Label1_65 = New System.Windows.Forms.Label
        Me.Label1_64 = New System.Windows.Forms.Label
        Me.Label1_63 = New System.Windows.Forms.Label
        Me.Label1_62 = New System.Windows.Forms.Label
        Me.Label1_61 = New System.Windows.Forms.Label
        Me.Label1_60 = New System.Windows.Forms.Label
        Me.Label1_59 = New System.Windows.Forms.Label
        Me.Label1_58 = New System.Windows.Forms.Label
        Me.Label1_57 = New System.Windows.Forms.Label
        Me.Label1_56 = New System.Windows.Forms.Label
        Me.Label1_55 = New System.Windows.Forms.Label
        Me.Label1_54 = New System.Windows.Forms.Label
        Me.Label1_53 = New System.Windows.Forms.Label
        Me.Label1_52 = New System.Windows.Forms.Label
        Me.Label1_51 = New System.Windows.Forms.Label
        Me.Label1_50 = New System.Windows.Forms.Label
        Me.Label1_49 = New System.Windows.Forms.Label
        Me.Label1_48 = New System.Windows.Forms.Label
        Me.Label1_47 = New System.Windows.Forms.Label
        Me.Label1_46 = New System.Windows.Forms.Label
        Me.Label1_45 = New System.Windows.Forms.Label
        Me.Label1_44 = New System.Windows.Forms.Label
        Me.Label1_43 = New System.Windows.Forms.Label
        Me.Label1_42 = New System.Windows.Forms.Label
        Me.Label1_41 = New System.Windows.Forms.Label
        Me.Label1_40 = New System.Windows.Forms.Label
        Me.Label1_39 = New System.Windows.Forms.Label
        Me.Label1_38 = New System.Windows.Forms.Label
        Me.Label1_37 = New System.Windows.Forms.Label
        Me.Label1_36 = New System.Windows.Forms.Label
        Me.Label1_35 = New System.Windows.Forms.Label
        Me.Label1_34 = New System.Windows.Forms.Label
        Me.Label1_33 = New System.Windows.Forms.Label
        Me.Label1_32 = New System.Windows.Forms.Label
        Me.Label1_31 = New System.Windows.Forms.Label
        Me.Label1_30 = New System.Windows.Forms.Label
        Me.Label1_29 = New System.Windows.Forms.Label
        Me.Label1_28 = New System.Windows.Forms.Label
        Me.Label1_27 = New System.Windows.Forms.Label
        Me.Label1_26 = New System.Windows.Forms.Label
        Me.Label1_25 = New System.Windows.Forms.Label
        Me.Label1_24 = New System.Windows.Forms.Label
        Me.Label1_23 = New System.Windows.Forms.Label
        Me.Label1_22 = New System.Windows.Forms.Label
        Me.Label1_21 = New System.Windows.Forms.Label
        Me.Label1_20 = New System.Windows.Forms.Label
        Me.Label1_19 = New System.Windows.Forms.Label
        Me.Label1_18 = New System.Windows.Forms.Label
        Me.Label1_17 = New System.Windows.Forms.Label
        Me.Label1_16 = New System.Windows.Forms.Label
        Me.Label1_15 = New System.Windows.Forms.Label
        Me.Label1_14 = New System.Windows.Forms.Label
        Me.Label1_13 = New System.Windows.Forms.Label
        Me.Label1_12 = New System.Windows.Forms.Label
        Me.Label1_11 = New System.Windows.Forms.Label
        Me.Label1_10 = New System.Windows.Forms.Label
        Me.Label1_09 = New System.Windows.Forms.Label
        Me.Label1_08 = New System.Windows.Forms.Label
        Me.Label1_07 = New System.Windows.Forms.Label
        Me.Label1_06 = New System.Windows.Forms.Label
        Me.Label1_05 = New System.Windows.Forms.Label
        Me.Label1_04 = New System.Windows.Forms.Label
        Me.Label1_03 = New System.Windows.Forms.Label
        Me.Label1_02 = New System.Windows.Forms.Label
        Me.Label1_01 = New System.Windows.Forms.Label
        Me.Label1_00 = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(496, 16)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(89, 25)
        Me.Command1.TabIndex = 95
        Me.Command1.Text = "Retour"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Label1_94
        '
        Me.Label1_94.BackColor = System.Drawing.Color.Transparent
        Me.Label1_94.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_94.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_94.ForeColor = System.Drawing.Color.Black
        Me.Label1_94.Location = New System.Drawing.Point(306, 119)
        Me.Label1_94.Name = "Label1_94"
        Me.Label1_94.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_94.Size = New System.Drawing.Size(25, 11)
        Me.Label1_94.TabIndex = 94
        Me.Label1_94.Text = "95"
        '
        'Label1_93
        '
        Me.Label1_93.BackColor = System.Drawing.Color.Transparent
        Me.Label1_93.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_93.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_93.ForeColor = System.Drawing.Color.Black
        Me.Label1_93.Location = New System.Drawing.Point(69, 341)
        Me.Label1_93.Name = "Label1_93"
        Me.Label1_93.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_93.Size = New System.Drawing.Size(29, 14)
        Me.Label1_93.TabIndex = 93
        Me.Label1_93.Text = "94"
        '
        'Label1_92
        '
        Me.Label1_92.BackColor = System.Drawing.Color.Transparent
        Me.Label1_92.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_92.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_92.ForeColor = System.Drawing.Color.Black
        Me.Label1_92.Location = New System.Drawing.Point(69, 387)
        Me.Label1_92.Name = "Label1_92"
        Me.Label1_92.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_92.Size = New System.Drawing.Size(29, 17)
        Me.Label1_92.TabIndex = 92
        Me.Label1_92.Text = "93"
        '
        'Label1_91
        '
        Me.Label1_91.BackColor = System.Drawing.Color.Transparent
        Me.Label1_91.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_91.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_91.ForeColor = System.Drawing.Color.Black
        Me.Label1_91.Location = New System.Drawing.Point(13, 360)
        Me.Label1_91.Name = "Label1_91"
        Me.Label1_91.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_91.Size = New System.Drawing.Size(27, 17)
        Me.Label1_91.TabIndex = 91
        Me.Label1_91.Text = "92"
        '
        'Label1_90
        '
        Me.Label1_90.BackColor = System.Drawing.Color.Transparent
        Me.Label1_90.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_90.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_90.ForeColor = System.Drawing.Color.Black
        Me.Label1_90.Location = New System.Drawing.Point(308, 155)
        Me.Label1_90.Name = "Label1_90"
        Me.Label1_90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_90.Size = New System.Drawing.Size(29, 17)
        Me.Label1_90.TabIndex = 90
        Me.Label1_90.Text = "91"
        '
        'Label1_89
        '
        Me.Label1_89.BackColor = System.Drawing.Color.White
        Me.Label1_89.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_89.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_89.ForeColor = System.Drawing.Color.Black
        Me.Label1_89.Location = New System.Drawing.Point(548, 250)
        Me.Label1_89.Name = "Label1_89"
        Me.Label1_89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_89.Size = New System.Drawing.Size(27, 17)
        Me.Label1_89.TabIndex = 89
        Me.Label1_89.Text = " 90"
        '
        'Label1_88
        '
        Me.Label1_88.BackColor = System.Drawing.Color.Transparent
        Me.Label1_88.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_88.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_88.ForeColor = System.Drawing.Color.Black
        Me.Label1_88.Location = New System.Drawing.Point(371, 208)
        Me.Label1_88.Name = "Label1_88"
        Me.Label1_88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_88.Size = New System.Drawing.Size(29, 17)
        Me.Label1_88.TabIndex = 88
        Me.Label1_88.Text = "89"
        '
        'Label1_87
        '
        Me.Label1_87.BackColor = System.Drawing.Color.Transparent
        Me.Label1_87.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_87.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_87.ForeColor = System.Drawing.Color.Black
        Me.Label1_87.Location = New System.Drawing.Point(496, 176)
        Me.Label1_87.Name = "Label1_87"
        Me.Label1_87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_87.Size = New System.Drawing.Size(24, 17)
        Me.Label1_87.TabIndex = 87
        Me.Label1_87.Text = "88"
        '
        'Label1_86
        '
        Me.Label1_86.BackColor = System.Drawing.Color.Transparent
        Me.Label1_86.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_86.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_86.ForeColor = System.Drawing.Color.Black
        Me.Label1_86.Location = New System.Drawing.Point(255, 334)
        Me.Label1_86.Name = "Label1_86"
        Me.Label1_86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_86.Size = New System.Drawing.Size(29, 17)
        Me.Label1_86.TabIndex = 86
        Me.Label1_86.Text = "87"
        '
        'Label1_85
        '
        Me.Label1_85.BackColor = System.Drawing.Color.Transparent
        Me.Label1_85.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_85.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_85.ForeColor = System.Drawing.Color.Black
        Me.Label1_85.Location = New System.Drawing.Point(222, 287)
        Me.Label1_85.Name = "Label1_85"
        Me.Label1_85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_85.Size = New System.Drawing.Size(29, 17)
        Me.Label1_85.TabIndex = 85
        Me.Label1_85.Text = "86"
        '
        'Label1_84
        '
        Me.Label1_84.BackColor = System.Drawing.Color.Transparent
        Me.Label1_84.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_84.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_84.ForeColor = System.Drawing.Color.Black
        Me.Label1_84.Location = New System.Drawing.Point(142, 270)
        Me.Label1_84.Name = "Label1_84"
        Me.Label1_84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_84.Size = New System.Drawing.Size(29, 17)
        Me.Label1_84.TabIndex = 84
        Me.Label1_84.Text = "85"
        '
        'Label1_83
        '
        Me.Label1_83.BackColor = System.Drawing.Color.Transparent
        Me.Label1_83.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_83.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_83.ForeColor = System.Drawing.Color.Black
        Me.Label1_83.Location = New System.Drawing.Point(441, 450)
        Me.Label1_83.Name = "Label1_83"
        Me.Label1_83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_83.Size = New System.Drawing.Size(29, 17)
        Me.Label1_83.TabIndex = 83
        Me.Label1_83.Text = "84"
        '
        'Label1_82
        '
        Me.Label1_82.BackColor = System.Drawing.Color.Transparent
        Me.Label1_82.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_82.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_82.ForeColor = System.Drawing.Color.Black
        Me.Label1_82.Location = New System.Drawing.Point(501, 488)
        Me.Label1_82.Name = "Label1_82"
        Me.Label1_82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_82.Size = New System.Drawing.Size(28, 17)
        Me.Label1_82.TabIndex = 82
        Me.Label1_82.Text = "83"
        '
        'Label1_81
        '
        Me.Label1_81.BackColor = System.Drawing.Color.Transparent
        Me.Label1_81.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_81.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_81.ForeColor = System.Drawing.Color.Black
        Me.Label1_81.Location = New System.Drawing.Point(253, 449)
        Me.Label1_81.Name = "Label1_81"
        Me.Label1_81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_81.Size = New System.Drawing.Size(29, 17)
        Me.Label1_81.TabIndex = 81
        Me.Label1_81.Text = "82"
        '
        'Label1_80
        '
        Me.Label1_80.BackColor = System.Drawing.Color.Transparent
        Me.Label1_80.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_80.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_80.ForeColor = System.Drawing.Color.Black
        Me.Label1_80.Location = New System.Drawing.Point(294, 467)
        Me.Label1_80.Name = "Label1_80"
        Me.Label1_80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_80.Size = New System.Drawing.Size(29, 17)
        Me.Label1_80.TabIndex = 80
        Me.Label1_80.Text = "81"
        '
        'Label1_79
        '
        Me.Label1_79.BackColor = System.Drawing.Color.Transparent
        Me.Label1_79.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_79.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_79.ForeColor = System.Drawing.Color.Black
        Me.Label1_79.Location = New System.Drawing.Point(312, 64)
        Me.Label1_79.Name = "Label1_79"
        Me.Label1_79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_79.Size = New System.Drawing.Size(29, 17)
        Me.Label1_79.TabIndex = 79
        Me.Label1_79.Text = "80"
        '
        'Label1_78
        '
        Me.Label1_78.BackColor = System.Drawing.Color.Transparent
        Me.Label1_78.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_78.ForeColor = System.Drawing.Color.Black
        Me.Label1_78.Location = New System.Drawing.Point(187, 286)
        Me.Label1_78.Name = "Label1_78"
        Me.Label1_78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_78.Size = New System.Drawing.Size(29, 17)
        Me.Label1_78.TabIndex = 78
        Me.Label1_78.Text = "79"
        '
        'Label1_77
        '
        Me.Label1_77.BackColor = System.Drawing.Color.Transparent
        Me.Label1_77.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_77.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_77.ForeColor = System.Drawing.Color.Black
        Me.Label1_77.Location = New System.Drawing.Point(289, 135)
        Me.Label1_77.Name = "Label1_77"
        Me.Label1_77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_77.Size = New System.Drawing.Size(29, 17)
        Me.Label1_77.TabIndex = 77
        Me.Label1_77.Text = "78"
        '
        'Label1_76
        '
        Me.Label1_76.BackColor = System.Drawing.Color.Transparent
        Me.Label1_76.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_76.ForeColor = System.Drawing.Color.Black
        Me.Label1_76.Location = New System.Drawing.Point(339, 146)
        Me.Label1_76.Name = "Label1_76"
        Me.Label1_76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_76.Size = New System.Drawing.Size(29, 17)
        Me.Label1_76.TabIndex = 76
        Me.Label1_76.Text = "77"
        '
        'Label1_75
        '
        Me.Label1_75.BackColor = System.Drawing.Color.Transparent
        Me.Label1_75.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_75.ForeColor = System.Drawing.Color.Black
        Me.Label1_75.Location = New System.Drawing.Point(257, 80)
        Me.Label1_75.Name = "Label1_75"
        Me.Label1_75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_75.Size = New System.Drawing.Size(29, 17)
        Me.Label1_75.TabIndex = 75
        Me.Label1_75.Text = "76"
        '
        'Label1_74
        '
        Me.Label1_74.BackColor = System.Drawing.Color.Transparent
        Me.Label1_74.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_74.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_74.ForeColor = System.Drawing.Color.Black
        Me.Label1_74.Location = New System.Drawing.Point(45, 360)
        Me.Label1_74.Name = "Label1_74"
        Me.Label1_74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_74.Size = New System.Drawing.Size(29, 17)
        Me.Label1_74.TabIndex = 74
        Me.Label1_74.Text = "75"
        '
        'Label1_73
        '
        Me.Label1_73.BackColor = System.Drawing.Color.Transparent
        Me.Label1_73.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_73.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_73.ForeColor = System.Drawing.Color.Black
        Me.Label1_73.Location = New System.Drawing.Point(506, 312)
        Me.Label1_73.Name = "Label1_73"
        Me.Label1_73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_73.Size = New System.Drawing.Size(23, 17)
        Me.Label1_73.TabIndex = 73
        Me.Label1_73.Text = "74"
        '
        'Label1_72
        '
        Me.Label1_72.BackColor = System.Drawing.Color.Transparent
        Me.Label1_72.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_72.ForeColor = System.Drawing.Color.Black
        Me.Label1_72.Location = New System.Drawing.Point(509, 360)
        Me.Label1_72.Name = "Label1_72"
        Me.Label1_72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_72.Size = New System.Drawing.Size(26, 17)
        Me.Label1_72.TabIndex = 72
        Me.Label1_72.Text = "73"
        '
        'Label1_71
        '
        Me.Label1_71.BackColor = System.Drawing.Color.Transparent
        Me.Label1_71.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_71.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_71.ForeColor = System.Drawing.Color.Black
        Me.Label1_71.Location = New System.Drawing.Point(218, 188)
        Me.Label1_71.Name = "Label1_71"
        Me.Label1_71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_71.Size = New System.Drawing.Size(29, 17)
        Me.Label1_71.TabIndex = 71
        Me.Label1_71.Text = "72"
        '
        'Label1_70
        '
        Me.Label1_70.BackColor = System.Drawing.Color.Transparent
        Me.Label1_70.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_70.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_70.ForeColor = System.Drawing.Color.Black
        Me.Label1_70.Location = New System.Drawing.Point(408, 280)
        Me.Label1_70.Name = "Label1_70"
        Me.Label1_70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_70.Size = New System.Drawing.Size(31, 17)
        Me.Label1_70.TabIndex = 70
        Me.Label1_70.Text = "71"
        '
        'Label1_69
        '
        Me.Label1_69.BackColor = System.Drawing.Color.Transparent
        Me.Label1_69.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_69.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_69.ForeColor = System.Drawing.Color.Black
        Me.Label1_69.Location = New System.Drawing.Point(480, 208)
        Me.Label1_69.Name = "Label1_69"
        Me.Label1_69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_69.Size = New System.Drawing.Size(23, 17)
        Me.Label1_69.TabIndex = 69
        Me.Label1_69.Text = "70"
        '
        'Label1_68
        '
        Me.Label1_68.BackColor = System.Drawing.Color.Transparent
        Me.Label1_68.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_68.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_68.ForeColor = System.Drawing.Color.Black
        Me.Label1_68.Location = New System.Drawing.Point(412, 328)
        Me.Label1_68.Name = "Label1_68"
        Me.Label1_68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_68.Size = New System.Drawing.Size(29, 17)
        Me.Label1_68.TabIndex = 68
        Me.Label1_68.Text = "69"
        '
        'Label1_67
        '
        Me.Label1_67.BackColor = System.Drawing.Color.Transparent
        Me.Label1_67.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_67.ForeColor = System.Drawing.Color.Black
        Me.Label1_67.Location = New System.Drawing.Point(536, 200)
        Me.Label1_67.Name = "Label1_67"
        Me.Label1_67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_67.Size = New System.Drawing.Size(23, 17)
        Me.Label1_67.TabIndex = 67
        Me.Label1_67.Text = "68"
        '
        'Label1_66
        '
        Me.Label1_66.BackColor = System.Drawing.Color.Transparent
        Me.Label1_66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_66.ForeColor = System.Drawing.Color.Black
        Me.Label1_66.Location = New System.Drawing.Point(544, 152)
        Me.Label1_66.Name = "Label1_66"
        Me.Label1_66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_66.Size = New System.Drawing.Size(23, 17)
        Me.Label1_66.TabIndex = 66
        Me.Label1_66.Text = "67"
        '
        'Label1_65
        '
        Me.Label1_65.BackColor = System.Drawing.Color.Transparent
        Me.Label1_65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_65.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_65.ForeColor = System.Drawing.Color.Black
        Me.Label1_65.Location = New System.Drawing.Point(318, 546)
        Me.Label1_65.Name = "Label1_65"
        Me.Label1_65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_65.Size = New System.Drawing.Size(24, 17)
        Me.Label1_65.TabIndex = 65
        Me.Label1_65.Text = "66"
        '
        'Label1_64
        '
        Me.Label1_64.BackColor = System.Drawing.Color.Transparent
        Me.Label1_64.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_64.ForeColor = System.Drawing.Color.Black
        Me.Label1_64.Location = New System.Drawing.Point(200, 512)
        Me.Label1_64.Name = "Label1_64"
        Me.Label1_64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_64.Size = New System.Drawing.Size(29, 17)
        Me.Label1_64.TabIndex = 64
        Me.Label1_64.Text = "65"
        '
        'Label1_63
        '
        Me.Label1_63.BackColor = System.Drawing.Color.Transparent
        Me.Label1_63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_63.ForeColor = System.Drawing.Color.Black
        Me.Label1_63.Location = New System.Drawing.Point(148, 496)
        Me.Label1_63.Name = "Label1_63"
        Me.Label1_63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_63.Size = New System.Drawing.Size(29, 17)
        Me.Label1_63.TabIndex = 63
        Me.Label1_63.Text = "64"
        '
        'Label1_62
        '
        Me.Label1_62.BackColor = System.Drawing.Color.Transparent
        Me.Label1_62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_62.ForeColor = System.Drawing.Color.Black
        Me.Label1_62.Location = New System.Drawing.Point(344, 344)
        Me.Label1_62.Name = "Label1_62"
        Me.Label1_62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_62.Size = New System.Drawing.Size(29, 17)
        Me.Label1_62.TabIndex = 62
        Me.Label1_62.Text = "63"
        '
        'Label1_61
        '
        Me.Label1_61.BackColor = System.Drawing.Color.Transparent
        Me.Label1_61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_61.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_61.ForeColor = System.Drawing.Color.Black
        Me.Label1_61.Location = New System.Drawing.Point(304, 24)
        Me.Label1_61.Name = "Label1_61"
        Me.Label1_61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_61.Size = New System.Drawing.Size(29, 17)
        Me.Label1_61.TabIndex = 61
        Me.Label1_61.Text = "62"
        '
        'Label1_60
        '
        Me.Label1_60.BackColor = System.Drawing.Color.Transparent
        Me.Label1_60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_60.ForeColor = System.Drawing.Color.Black
        Me.Label1_60.Location = New System.Drawing.Point(212, 141)
        Me.Label1_60.Name = "Label1_60"
        Me.Label1_60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_60.Size = New System.Drawing.Size(29, 17)
        Me.Label1_60.TabIndex = 60
        Me.Label1_60.Text = "61"
        '
        'Label1_59
        '
        Me.Label1_59.BackColor = System.Drawing.Color.Transparent
        Me.Label1_59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_59.ForeColor = System.Drawing.Color.Black
        Me.Label1_59.Location = New System.Drawing.Point(312, 96)
        Me.Label1_59.Name = "Label1_59"
        Me.Label1_59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_59.Size = New System.Drawing.Size(29, 17)
        Me.Label1_59.TabIndex = 59
        Me.Label1_59.Text = "60"
        '
        'Label1_58
        '
        Me.Label1_58.BackColor = System.Drawing.Color.Transparent
        Me.Label1_58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_58.ForeColor = System.Drawing.Color.Black
        Me.Label1_58.Location = New System.Drawing.Point(360, 40)
        Me.Label1_58.Name = "Label1_58"
        Me.Label1_58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_58.Size = New System.Drawing.Size(29, 17)
        Me.Label1_58.TabIndex = 58
        Me.Label1_58.Text = "59"
        '
        'Label1_57
        '
        Me.Label1_57.BackColor = System.Drawing.Color.Transparent
        Me.Label1_57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_57.ForeColor = System.Drawing.Color.Black
        Me.Label1_57.Location = New System.Drawing.Point(371, 248)
        Me.Label1_57.Name = "Label1_57"
        Me.Label1_57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_57.Size = New System.Drawing.Size(29, 17)
        Me.Label1_57.TabIndex = 57
        Me.Label1_57.Text = "58"
        '
        'Label1_56
        '
        Me.Label1_56.BackColor = System.Drawing.Color.Transparent
        Me.Label1_56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_56.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_56.ForeColor = System.Drawing.Color.Black
        Me.Label1_56.Location = New System.Drawing.Point(506, 120)
        Me.Label1_56.Name = "Label1_56"
        Me.Label1_56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_56.Size = New System.Drawing.Size(23, 17)
        Me.Label1_56.TabIndex = 56
        Me.Label1_56.Text = "57"
        '
        'Label1_55
        '
        Me.Label1_55.BackColor = System.Drawing.Color.Transparent
        Me.Label1_55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_55.ForeColor = System.Drawing.Color.Black
        Me.Label1_55.Location = New System.Drawing.Point(73, 184)
        Me.Label1_55.Name = "Label1_55"
        Me.Label1_55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_55.Size = New System.Drawing.Size(29, 17)
        Me.Label1_55.TabIndex = 55
        Me.Label1_55.Text = "56"
        '
        'Label1_54
        '
        Me.Label1_54.BackColor = System.Drawing.Color.Transparent
        Me.Label1_54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_54.ForeColor = System.Drawing.Color.Black
        Me.Label1_54.Location = New System.Drawing.Point(448, 128)
        Me.Label1_54.Name = "Label1_54"
        Me.Label1_54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_54.Size = New System.Drawing.Size(29, 17)
        Me.Label1_54.TabIndex = 54
        Me.Label1_54.Text = "55"
        '
        'Label1_53
        '
        Me.Label1_53.BackColor = System.Drawing.Color.Transparent
        Me.Label1_53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_53.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_53.ForeColor = System.Drawing.Color.Black
        Me.Label1_53.Location = New System.Drawing.Point(480, 144)
        Me.Label1_53.Name = "Label1_53"
        Me.Label1_53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_53.Size = New System.Drawing.Size(23, 17)
        Me.Label1_53.TabIndex = 53
        Me.Label1_53.Text = "54"
        '
        'Label1_52
        '
        Me.Label1_52.BackColor = System.Drawing.Color.Transparent
        Me.Label1_52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_52.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_52.ForeColor = System.Drawing.Color.Black
        Me.Label1_52.Location = New System.Drawing.Point(179, 177)
        Me.Label1_52.Name = "Label1_52"
        Me.Label1_52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_52.Size = New System.Drawing.Size(29, 17)
        Me.Label1_52.TabIndex = 52
        Me.Label1_52.Text = "53"
        '
        'Label1_51
        '
        Me.Label1_51.BackColor = System.Drawing.Color.Transparent
        Me.Label1_51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_51.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_51.ForeColor = System.Drawing.Color.Black
        Me.Label1_51.Location = New System.Drawing.Point(440, 184)
        Me.Label1_51.Name = "Label1_51"
        Me.Label1_51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_51.Size = New System.Drawing.Size(29, 17)
        Me.Label1_51.TabIndex = 51
        Me.Label1_51.Text = "52"
        '
        'Label1_50
        '
        Me.Label1_50.BackColor = System.Drawing.Color.Transparent
        Me.Label1_50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_50.ForeColor = System.Drawing.Color.Black
        Me.Label1_50.Location = New System.Drawing.Point(400, 128)
        Me.Label1_50.Name = "Label1_50"
        Me.Label1_50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_50.Size = New System.Drawing.Size(29, 17)
        Me.Label1_50.TabIndex = 50
        Me.Label1_50.Text = "51"
        '
        'Label1_49
        '
        Me.Label1_49.BackColor = System.Drawing.Color.Transparent
        Me.Label1_49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_49.ForeColor = System.Drawing.Color.Black
        Me.Label1_49.Location = New System.Drawing.Point(154, 109)
        Me.Label1_49.Name = "Label1_49"
        Me.Label1_49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_49.Size = New System.Drawing.Size(29, 17)
        Me.Label1_49.TabIndex = 49
        Me.Label1_49.Text = "50"
        '
        'Label1_48
        '
        Me.Label1_48.BackColor = System.Drawing.Color.Transparent
        Me.Label1_48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_48.ForeColor = System.Drawing.Color.Black
        Me.Label1_48.Location = New System.Drawing.Point(182, 224)
        Me.Label1_48.Name = "Label1_48"
        Me.Label1_48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_48.Size = New System.Drawing.Size(29, 17)
        Me.Label1_48.TabIndex = 48
        Me.Label1_48.Text = "49"
        '
        'Label1_47
        '
        Me.Label1_47.BackColor = System.Drawing.Color.Transparent
        Me.Label1_47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_47.ForeColor = System.Drawing.Color.Black
        Me.Label1_47.Location = New System.Drawing.Point(363, 418)
        Me.Label1_47.Name = "Label1_47"
        Me.Label1_47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_47.Size = New System.Drawing.Size(29, 17)
        Me.Label1_47.TabIndex = 47
        Me.Label1_47.Text = "48"
        '
        'Label1_46
        '
        Me.Label1_46.BackColor = System.Drawing.Color.Transparent
        Me.Label1_46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_46.ForeColor = System.Drawing.Color.Black
        Me.Label1_46.Location = New System.Drawing.Point(208, 424)
        Me.Label1_46.Name = "Label1_46"
        Me.Label1_46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_46.Size = New System.Drawing.Size(29, 17)
        Me.Label1_46.TabIndex = 46
        Me.Label1_46.Text = "47"
        '
        'Label1_45
        '
        Me.Label1_45.BackColor = System.Drawing.Color.Transparent
        Me.Label1_45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_45.ForeColor = System.Drawing.Color.Black
        Me.Label1_45.Location = New System.Drawing.Point(270, 411)
        Me.Label1_45.Name = "Label1_45"
        Me.Label1_45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_45.Size = New System.Drawing.Size(29, 17)
        Me.Label1_45.TabIndex = 45
        Me.Label1_45.Text = "46"
        '
        'Label1_44
        '
        Me.Label1_44.BackColor = System.Drawing.Color.Transparent
        Me.Label1_44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_44.ForeColor = System.Drawing.Color.Black
        Me.Label1_44.Location = New System.Drawing.Point(309, 194)
        Me.Label1_44.Name = "Label1_44"
        Me.Label1_44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_44.Size = New System.Drawing.Size(29, 17)
        Me.Label1_44.TabIndex = 44
        Me.Label1_44.Text = "45"
        '
        'Label1_43
        '
        Me.Label1_43.BackColor = System.Drawing.Color.Transparent
        Me.Label1_43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_43.ForeColor = System.Drawing.Color.Black
        Me.Label1_43.Location = New System.Drawing.Point(132, 222)
        Me.Label1_43.Name = "Label1_43"
        Me.Label1_43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_43.Size = New System.Drawing.Size(29, 17)
        Me.Label1_43.TabIndex = 43
        Me.Label1_43.Text = "44"
        '
        'Label1_42
        '
        Me.Label1_42.BackColor = System.Drawing.Color.Transparent
        Me.Label1_42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_42.ForeColor = System.Drawing.Color.Black
        Me.Label1_42.Location = New System.Drawing.Point(377, 380)
        Me.Label1_42.Name = "Label1_42"
        Me.Label1_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_42.Size = New System.Drawing.Size(29, 17)
        Me.Label1_42.TabIndex = 42
        Me.Label1_42.Text = "43"
        '
        'Label1_41
        '
        Me.Label1_41.BackColor = System.Drawing.Color.Transparent
        Me.Label1_41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_41.ForeColor = System.Drawing.Color.Black
        Me.Label1_41.Location = New System.Drawing.Point(392, 344)
        Me.Label1_41.Name = "Label1_41"
        Me.Label1_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_41.Size = New System.Drawing.Size(29, 17)
        Me.Label1_41.TabIndex = 41
        Me.Label1_41.Text = "42"
        '
        'Label1_40
        '
        Me.Label1_40.BackColor = System.Drawing.Color.Transparent
        Me.Label1_40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_40.ForeColor = System.Drawing.Color.Black
        Me.Label1_40.Location = New System.Drawing.Point(267, 216)
        Me.Label1_40.Name = "Label1_40"
        Me.Label1_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_40.Size = New System.Drawing.Size(29, 17)
        Me.Label1_40.TabIndex = 40
        Me.Label1_40.Text = "41"
        '
        'Label1_39
        '
        Me.Label1_39.BackColor = System.Drawing.Color.Transparent
        Me.Label1_39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_39.ForeColor = System.Drawing.Color.Black
        Me.Label1_39.Location = New System.Drawing.Point(148, 451)
        Me.Label1_39.Name = "Label1_39"
        Me.Label1_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_39.Size = New System.Drawing.Size(29, 17)
        Me.Label1_39.TabIndex = 39
        Me.Label1_39.Text = "40"
        '
        'Label1_38
        '
        Me.Label1_38.BackColor = System.Drawing.Color.Transparent
        Me.Label1_38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_38.ForeColor = System.Drawing.Color.Black
        Me.Label1_38.Location = New System.Drawing.Point(464, 272)
        Me.Label1_38.Name = "Label1_38"
        Me.Label1_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_38.Size = New System.Drawing.Size(23, 17)
        Me.Label1_38.TabIndex = 38
        Me.Label1_38.Text = "39"
        '
        'Label1_37
        '
        Me.Label1_37.BackColor = System.Drawing.Color.Transparent
        Me.Label1_37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_37.ForeColor = System.Drawing.Color.Black
        Me.Label1_37.Location = New System.Drawing.Point(456, 368)
        Me.Label1_37.Name = "Label1_37"
        Me.Label1_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_37.Size = New System.Drawing.Size(29, 17)
        Me.Label1_37.TabIndex = 37
        Me.Label1_37.Text = "38"
        '
        'Label1_36
        '
        Me.Label1_36.BackColor = System.Drawing.Color.Transparent
        Me.Label1_36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_36.ForeColor = System.Drawing.Color.Black
        Me.Label1_36.Location = New System.Drawing.Point(235, 236)
        Me.Label1_36.Name = "Label1_36"
        Me.Label1_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_36.Size = New System.Drawing.Size(29, 17)
        Me.Label1_36.TabIndex = 36
        Me.Label1_36.Text = "37"
        '
        'Label1_35
        '
        Me.Label1_35.BackColor = System.Drawing.Color.Transparent
        Me.Label1_35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_35.ForeColor = System.Drawing.Color.Black
        Me.Label1_35.Location = New System.Drawing.Point(275, 269)
        Me.Label1_35.Name = "Label1_35"
        Me.Label1_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_35.Size = New System.Drawing.Size(29, 17)
        Me.Label1_35.TabIndex = 35
        Me.Label1_35.Text = "36"
        '
        'Label1_34
        '
        Me.Label1_34.BackColor = System.Drawing.Color.Transparent
        Me.Label1_34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_34.ForeColor = System.Drawing.Color.Black
        Me.Label1_34.Location = New System.Drawing.Point(128, 172)
        Me.Label1_34.Name = "Label1_34"
        Me.Label1_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_34.Size = New System.Drawing.Size(29, 17)
        Me.Label1_34.TabIndex = 34
        Me.Label1_34.Text = "35"
        '
        'Label1_33
        '
        Me.Label1_33.BackColor = System.Drawing.Color.Transparent
        Me.Label1_33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_33.ForeColor = System.Drawing.Color.Black
        Me.Label1_33.Location = New System.Drawing.Point(352, 480)
        Me.Label1_33.Name = "Label1_33"
        Me.Label1_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_33.Size = New System.Drawing.Size(29, 17)
        Me.Label1_33.TabIndex = 33
        Me.Label1_33.Text = "34"
        '
        'Label1_32
        '
        Me.Label1_32.BackColor = System.Drawing.Color.Transparent
        Me.Label1_32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_32.ForeColor = System.Drawing.Color.Black
        Me.Label1_32.Location = New System.Drawing.Point(168, 400)
        Me.Label1_32.Name = "Label1_32"
        Me.Label1_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_32.Size = New System.Drawing.Size(29, 17)
        Me.Label1_32.TabIndex = 32
        Me.Label1_32.Text = "33"
        '
        'Label1_31
        '
        Me.Label1_31.BackColor = System.Drawing.Color.Transparent
        Me.Label1_31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_31.ForeColor = System.Drawing.Color.Black
        Me.Label1_31.Location = New System.Drawing.Point(212, 470)
        Me.Label1_31.Name = "Label1_31"
        Me.Label1_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_31.Size = New System.Drawing.Size(29, 17)
        Me.Label1_31.TabIndex = 31
        Me.Label1_31.Text = "32"
        '
        'Label1_30
        '
        Me.Label1_30.BackColor = System.Drawing.Color.Transparent
        Me.Label1_30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_30.ForeColor = System.Drawing.Color.Black
        Me.Label1_30.Location = New System.Drawing.Point(259, 484)
        Me.Label1_30.Name = "Label1_30"
        Me.Label1_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_30.Size = New System.Drawing.Size(29, 17)
        Me.Label1_30.TabIndex = 30
        Me.Label1_30.Text = "31"
        '
        'Label1_29
        '
        Me.Label1_29.BackColor = System.Drawing.Color.Transparent
        Me.Label1_29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_29.ForeColor = System.Drawing.Color.Black
        Me.Label1_29.Location = New System.Drawing.Point(395, 452)
        Me.Label1_29.Name = "Label1_29"
        Me.Label1_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_29.Size = New System.Drawing.Size(29, 17)
        Me.Label1_29.TabIndex = 29
        Me.Label1_29.Text = "30"
        '
        'Label1_28
        '
        Me.Label1_28.BackColor = System.Drawing.Color.Transparent
        Me.Label1_28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_28.ForeColor = System.Drawing.Color.Black
        Me.Label1_28.Location = New System.Drawing.Point(34, 158)
        Me.Label1_28.Name = "Label1_28"
        Me.Label1_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_28.Size = New System.Drawing.Size(29, 17)
        Me.Label1_28.TabIndex = 28
        Me.Label1_28.Text = "29"
        '
        'Label1_27
        '
        Me.Label1_27.BackColor = System.Drawing.Color.Transparent
        Me.Label1_27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_27.ForeColor = System.Drawing.Color.Black
        Me.Label1_27.Location = New System.Drawing.Point(267, 164)
        Me.Label1_27.Name = "Label1_27"
        Me.Label1_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_27.Size = New System.Drawing.Size(29, 17)
        Me.Label1_27.TabIndex = 27
        Me.Label1_27.Text = "28"
        '
        'Label1_26
        '
        Me.Label1_26.BackColor = System.Drawing.Color.Transparent
        Me.Label1_26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_26.ForeColor = System.Drawing.Color.Black
        Me.Label1_26.Location = New System.Drawing.Point(252, 119)
        Me.Label1_26.Name = "Label1_26"
        Me.Label1_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_26.Size = New System.Drawing.Size(29, 17)
        Me.Label1_26.TabIndex = 26
        Me.Label1_26.Text = "27"
        '
        'Label1_25
        '
        Me.Label1_25.BackColor = System.Drawing.Color.Transparent
        Me.Label1_25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_25.ForeColor = System.Drawing.Color.Black
        Me.Label1_25.Location = New System.Drawing.Point(440, 408)
        Me.Label1_25.Name = "Label1_25"
        Me.Label1_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_25.Size = New System.Drawing.Size(29, 17)
        Me.Label1_25.TabIndex = 25
        Me.Label1_25.Text = "26"
        '
        'Label1_24
        '
        Me.Label1_24.BackColor = System.Drawing.Color.Transparent
        Me.Label1_24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_24.ForeColor = System.Drawing.Color.Black
        Me.Label1_24.Location = New System.Drawing.Point(496, 248)
        Me.Label1_24.Name = "Label1_24"
        Me.Label1_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_24.Size = New System.Drawing.Size(23, 17)
        Me.Label1_24.TabIndex = 24
        Me.Label1_24.Text = "25"
        '
        'Label1_23
        '
        Me.Label1_23.BackColor = System.Drawing.Color.Transparent
        Me.Label1_23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_23.ForeColor = System.Drawing.Color.Black
        Me.Label1_23.Location = New System.Drawing.Point(223, 377)
        Me.Label1_23.Name = "Label1_23"
        Me.Label1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_23.Size = New System.Drawing.Size(29, 17)
        Me.Label1_23.TabIndex = 23
        Me.Label1_23.Text = "24"
        '
        'Label1_22
        '
        Me.Label1_22.BackColor = System.Drawing.Color.Transparent
        Me.Label1_22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_22.ForeColor = System.Drawing.Color.Black
        Me.Label1_22.Location = New System.Drawing.Point(290, 321)
        Me.Label1_22.Name = "Label1_22"
        Me.Label1_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_22.Size = New System.Drawing.Size(29, 17)
        Me.Label1_22.TabIndex = 22
        Me.Label1_22.Text = "23"
        '
        'Label1_21
        '
        Me.Label1_21.BackColor = System.Drawing.Color.Transparent
        Me.Label1_21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_21.ForeColor = System.Drawing.Color.Black
        Me.Label1_21.Location = New System.Drawing.Point(78, 154)
        Me.Label1_21.Name = "Label1_21"
        Me.Label1_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_21.Size = New System.Drawing.Size(29, 17)
        Me.Label1_21.TabIndex = 21
        Me.Label1_21.Text = "22"
        '
        'Label1_20
        '
        Me.Label1_20.BackColor = System.Drawing.Color.Transparent
        Me.Label1_20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_20.ForeColor = System.Drawing.Color.Black
        Me.Label1_20.Location = New System.Drawing.Point(416, 224)
        Me.Label1_20.Name = "Label1_20"
        Me.Label1_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_20.Size = New System.Drawing.Size(29, 17)
        Me.Label1_20.TabIndex = 20
        Me.Label1_20.Text = "21"
        '
        'Label1_19
        '
        Me.Label1_19.BackColor = System.Drawing.Color.Transparent
        Me.Label1_19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_19.ForeColor = System.Drawing.Color.Black
        Me.Label1_19.Location = New System.Drawing.Point(525, 594)
        Me.Label1_19.Name = "Label1_19"
        Me.Label1_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_19.Size = New System.Drawing.Size(26, 17)
        Me.Label1_19.TabIndex = 19
        Me.Label1_19.Text = "20"
        '
        'Label1_18
        '
        Me.Label1_18.BackColor = System.Drawing.Color.Transparent
        Me.Label1_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_18.ForeColor = System.Drawing.Color.Black
        Me.Label1_18.Location = New System.Drawing.Point(283, 371)
        Me.Label1_18.Name = "Label1_18"
        Me.Label1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_18.Size = New System.Drawing.Size(29, 17)
        Me.Label1_18.TabIndex = 18
        Me.Label1_18.Text = "19"
        '
        'Label1_17
        '
        Me.Label1_17.BackColor = System.Drawing.Color.Transparent
        Me.Label1_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_17.ForeColor = System.Drawing.Color.Black
        Me.Label1_17.Location = New System.Drawing.Point(315, 252)
        Me.Label1_17.Name = "Label1_17"
        Me.Label1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_17.Size = New System.Drawing.Size(29, 17)
        Me.Label1_17.TabIndex = 17
        Me.Label1_17.Text = "18"
        '
        'Label1_16
        '
        Me.Label1_16.BackColor = System.Drawing.Color.Transparent
        Me.Label1_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_16.ForeColor = System.Drawing.Color.Black
        Me.Label1_16.Location = New System.Drawing.Point(167, 330)
        Me.Label1_16.Name = "Label1_16"
        Me.Label1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_16.Size = New System.Drawing.Size(29, 17)
        Me.Label1_16.TabIndex = 16
        Me.Label1_16.Text = "17"
        '
        'Label1_15
        '
        Me.Label1_15.BackColor = System.Drawing.Color.Transparent
        Me.Label1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_15.ForeColor = System.Drawing.Color.Black
        Me.Label1_15.Location = New System.Drawing.Point(208, 341)
        Me.Label1_15.Name = "Label1_15"
        Me.Label1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_15.Size = New System.Drawing.Size(29, 17)
        Me.Label1_15.TabIndex = 15
        Me.Label1_15.Text = "16"
        '
        'Label1_14
        '
        Me.Label1_14.BackColor = System.Drawing.Color.Transparent
        Me.Label1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_14.ForeColor = System.Drawing.Color.Black
        Me.Label1_14.Location = New System.Drawing.Point(322, 380)
        Me.Label1_14.Name = "Label1_14"
        Me.Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_14.Size = New System.Drawing.Size(29, 17)
        Me.Label1_14.TabIndex = 14
        Me.Label1_14.Text = "15"
        '
        'Label1_13
        '
        Me.Label1_13.BackColor = System.Drawing.Color.Transparent
        Me.Label1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_13.ForeColor = System.Drawing.Color.Black
        Me.Label1_13.Location = New System.Drawing.Point(192, 116)
        Me.Label1_13.Name = "Label1_13"
        Me.Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_13.Size = New System.Drawing.Size(29, 17)
        Me.Label1_13.TabIndex = 13
        Me.Label1_13.Text = "14"
        '
        'Label1_12
        '
        Me.Label1_12.BackColor = System.Drawing.Color.Transparent
        Me.Label1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_12.ForeColor = System.Drawing.Color.Black
        Me.Label1_12.Location = New System.Drawing.Point(456, 488)
        Me.Label1_12.Name = "Label1_12"
        Me.Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_12.Size = New System.Drawing.Size(29, 17)
        Me.Label1_12.TabIndex = 12
        Me.Label1_12.Text = "13"
        '
        'Label1_11
        '
        Me.Label1_11.BackColor = System.Drawing.Color.Transparent
        Me.Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_11.ForeColor = System.Drawing.Color.Black
        Me.Label1_11.Location = New System.Drawing.Point(320, 432)
        Me.Label1_11.Name = "Label1_11"
        Me.Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_11.Size = New System.Drawing.Size(29, 17)
        Me.Label1_11.TabIndex = 11
        Me.Label1_11.Text = "12"
        '
        'Label1_10
        '
        Me.Label1_10.BackColor = System.Drawing.Color.Transparent
        Me.Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_10.ForeColor = System.Drawing.Color.Black
        Me.Label1_10.Location = New System.Drawing.Point(314, 520)
        Me.Label1_10.Name = "Label1_10"
        Me.Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_10.Size = New System.Drawing.Size(29, 17)
        Me.Label1_10.TabIndex = 10
        Me.Label1_10.Text = "11"
        '
        'Label1_09
        '
        Me.Label1_09.BackColor = System.Drawing.Color.Transparent
        Me.Label1_09.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_09.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_09.ForeColor = System.Drawing.Color.Black
        Me.Label1_09.Location = New System.Drawing.Point(397, 168)
        Me.Label1_09.Name = "Label1_09"
        Me.Label1_09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_09.Size = New System.Drawing.Size(29, 17)
        Me.Label1_09.TabIndex = 9
        Me.Label1_09.Text = "10"
        '
        'Label1_08
        '
        Me.Label1_08.BackColor = System.Drawing.Color.Transparent
        Me.Label1_08.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_08.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_08.ForeColor = System.Drawing.Color.Black
        Me.Label1_08.Location = New System.Drawing.Point(261, 521)
        Me.Label1_08.Name = "Label1_08"
        Me.Label1_08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_08.Size = New System.Drawing.Size(29, 17)
        Me.Label1_08.TabIndex = 8
        Me.Label1_08.Text = "09"
        '
        'Label1_07
        '
        Me.Label1_07.BackColor = System.Drawing.Color.Transparent
        Me.Label1_07.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_07.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_07.ForeColor = System.Drawing.Color.Black
        Me.Label1_07.Location = New System.Drawing.Point(408, 88)
        Me.Label1_07.Name = "Label1_07"
        Me.Label1_07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_07.Size = New System.Drawing.Size(29, 17)
        Me.Label1_07.TabIndex = 7
        Me.Label1_07.Text = "08"
        '
        'Label1_06
        '
        Me.Label1_06.BackColor = System.Drawing.Color.Transparent
        Me.Label1_06.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_06.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_06.ForeColor = System.Drawing.Color.Black
        Me.Label1_06.Location = New System.Drawing.Point(408, 408)
        Me.Label1_06.Name = "Label1_06"
        Me.Label1_06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_06.Size = New System.Drawing.Size(29, 17)
        Me.Label1_06.TabIndex = 6
        Me.Label1_06.Text = "07"
        '
        'Label1_05
        '
        Me.Label1_05.BackColor = System.Drawing.Color.Transparent
        Me.Label1_05.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_05.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_05.ForeColor = System.Drawing.Color.Black
        Me.Label1_05.Location = New System.Drawing.Point(544, 456)
        Me.Label1_05.Name = "Label1_05"
        Me.Label1_05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_05.Size = New System.Drawing.Size(29, 17)
        Me.Label1_05.TabIndex = 5
        Me.Label1_05.Text = "06"
        '
        'Label1_04
        '
        Me.Label1_04.BackColor = System.Drawing.Color.Transparent
        Me.Label1_04.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_04.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_04.ForeColor = System.Drawing.Color.Black
        Me.Label1_04.Location = New System.Drawing.Point(502, 401)
        Me.Label1_04.Name = "Label1_04"
        Me.Label1_04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_04.Size = New System.Drawing.Size(30, 17)
        Me.Label1_04.TabIndex = 4
        Me.Label1_04.Text = "05"
        '
        'Label1_03
        '
        Me.Label1_03.BackColor = System.Drawing.Color.Transparent
        Me.Label1_03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_03.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_03.ForeColor = System.Drawing.Color.Black
        Me.Label1_03.Location = New System.Drawing.Point(490, 443)
        Me.Label1_03.Name = "Label1_03"
        Me.Label1_03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_03.Size = New System.Drawing.Size(27, 17)
        Me.Label1_03.TabIndex = 3
        Me.Label1_03.Text = "04"
        '
        'Label1_02
        '
        Me.Label1_02.BackColor = System.Drawing.Color.Transparent
        Me.Label1_02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_02.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_02.ForeColor = System.Drawing.Color.Black
        Me.Label1_02.Location = New System.Drawing.Point(347, 294)
        Me.Label1_02.Name = "Label1_02"
        Me.Label1_02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_02.Size = New System.Drawing.Size(29, 17)
        Me.Label1_02.TabIndex = 2
        Me.Label1_02.Text = "03"
        '
        'Label1_01
        '
        Me.Label1_01.BackColor = System.Drawing.Color.Transparent
        Me.Label1_01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_01.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_01.ForeColor = System.Drawing.Color.Black
        Me.Label1_01.Location = New System.Drawing.Point(368, 80)
        Me.Label1_01.Name = "Label1_01"
        Me.Label1_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_01.Size = New System.Drawing.Size(29, 17)
        Me.Label1_01.TabIndex = 1
        Me.Label1_01.Text = "02"
        '
        'Label1_00
        '
        Me.Label1_00.BackColor = System.Drawing.Color.Transparent
        Me.Label1_00.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_00.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1_00.ForeColor = System.Drawing.Color.Black
        Me.Label1_00.Location = New System.Drawing.Point(443, 311)
        Me.Label1_00.Name = "Label1_00"
        Me.Label1_00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_00.Size = New System.Drawing.Size(29, 17)
        Me.Label1_00.TabIndex = 0
        Me.Label1_00.Text = "01"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 635)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(608, 22)
        Me.StatusStrip1.TabIndex = 97
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Location = New System.Drawing.Point(533, 231)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(28, 24)
        Me.Panel1.TabIndex = 98
        '
        'FrmCarte
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(608, 657)
        Me.Controls.Add(Me.Label1_89)
        Me.Controls.Add(Me.Label1_74)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Label1_94)
        Me.Controls.Add(Me.Label1_93)
        Me.Controls.Add(Me.Label1_92)
        Me.Controls.Add(Me.Label1_91)
        Me.Controls.Add(Me.Label1_90)
        Me.Controls.Add(Me.Label1_88)
        Me.Controls.Add(Me.Label1_87)
        Me.Controls.Add(Me.Label1_86)
        Me.Controls.Add(Me.Label1_85)
        Me.Controls.Add(Me.Label1_84)
        Me.Controls.Add(Me.Label1_83)
        Me.Controls.Add(Me.Label1_82)
        Me.Controls.Add(Me.Label1_81)
        Me.Controls.Add(Me.Label1_80)
        Me.Controls.Add(Me.Label1_79)
        Me.Controls.Add(Me.Label1_78)
        Me.Controls.Add(Me.Label1_77)
        Me.Controls.Add(Me.Label1_76)
        Me.Controls.Add(Me.Label1_75)
        Me.Controls.Add(Me.Label1_73)
        Me.Controls.Add(Me.Label1_72)
        Me.Controls.Add(Me.Label1_71)
        Me.Controls.Add(Me.Label1_70)
        Me.Controls.Add(Me.Label1_69)
        Me.Controls.Add(Me.Label1_68)
        Me.Controls.Add(Me.Label1_67)
        Me.Controls.Add(Me.Label1_66)
        Me.Controls.Add(Me.Label1_65)
        Me.Controls.Add(Me.Label1_64)
        Me.Controls.Add(Me.Label1_63)
        Me.Controls.Add(Me.Label1_62)
        Me.Controls.Add(Me.Label1_61)
        Me.Controls.Add(Me.Label1_60)
        Me.Controls.Add(Me.Label1_59)
        Me.Controls.Add(Me.Label1_58)
        Me.Controls.Add(Me.Label1_57)
        Me.Controls.Add(Me.Label1_56)
        Me.Controls.Add(Me.Label1_55)
        Me.Controls.Add(Me.Label1_54)
        Me.Controls.Add(Me.Label1_53)
        Me.Controls.Add(Me.Label1_52)
        Me.Controls.Add(Me.Label1_51)
        Me.Controls.Add(Me.Label1_50)
        Me.Controls.Add(Me.Label1_49)
        Me.Controls.Add(Me.Label1_48)
        Me.Controls.Add(Me.Label1_47)
        Me.Controls.Add(Me.Label1_46)
        Me.Controls.Add(Me.Label1_45)
        Me.Controls.Add(Me.Label1_44)
        Me.Controls.Add(Me.Label1_43)
        Me.Controls.Add(Me.Label1_42)
        Me.Controls.Add(Me.Label1_41)
        Me.Controls.Add(Me.Label1_40)
        Me.Controls.Add(Me.Label1_39)
        Me.Controls.Add(Me.Label1_38)
        Me.Controls.Add(Me.Label1_37)
        Me.Controls.Add(Me.Label1_36)
        Me.Controls.Add(Me.Label1_35)
        Me.Controls.Add(Me.Label1_34)
        Me.Controls.Add(Me.Label1_33)
        Me.Controls.Add(Me.Label1_32)
        Me.Controls.Add(Me.Label1_31)
        Me.Controls.Add(Me.Label1_30)
        Me.Controls.Add(Me.Label1_29)
        Me.Controls.Add(Me.Label1_28)
        Me.Controls.Add(Me.Label1_27)
        Me.Controls.Add(Me.Label1_26)
        Me.Controls.Add(Me.Label1_25)
        Me.Controls.Add(Me.Label1_24)
        Me.Controls.Add(Me.Label1_23)
        Me.Controls.Add(Me.Label1_22)
        Me.Controls.Add(Me.Label1_21)
        Me.Controls.Add(Me.Label1_20)
        Me.Controls.Add(Me.Label1_19)
        Me.Controls.Add(Me.Label1_18)
        Me.Controls.Add(Me.Label1_17)
        Me.Controls.Add(Me.Label1_16)
        Me.Controls.Add(Me.Label1_15)
        Me.Controls.Add(Me.Label1_14)
        Me.Controls.Add(Me.Label1_13)
        Me.Controls.Add(Me.Label1_12)
        Me.Controls.Add(Me.Label1_11)
        Me.Controls.Add(Me.Label1_10)
        Me.Controls.Add(Me.Label1_09)
        Me.Controls.Add(Me.Label1_08)
        Me.Controls.Add(Me.Label1_07)
        Me.Controls.Add(Me.Label1_06)
        Me.Controls.Add(Me.Label1_05)
        Me.Controls.Add(Me.Label1_04)
        Me.Controls.Add(Me.Label1_03)
        Me.Controls.Add(Me.Label1_02)
        Me.Controls.Add(Me.Label1_01)
        Me.Controls.Add(Me.Label1_00)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "FrmCarte"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Départements Français"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
#End Region 
End Class
