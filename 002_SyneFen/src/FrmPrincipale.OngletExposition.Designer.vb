Imports DevComponents.DotNetBar
Imports DevComponents.Editors

Partial Class FrmPrincipale
    Inherits DevComponents.DotNetBar.Office2007Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart19()
        Me.txtEspace_LatObstacle00.Location = New System.Drawing.Point(354, 84)
        Me.txtEspace_LatObstacle00.MaxLength = 0
        Me.txtEspace_LatObstacle00.Name = "txtEspace_LatObstacle00"
        Me.txtEspace_LatObstacle00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEspace_LatObstacle00.Size = New System.Drawing.Size(51, 20)
        Me.txtEspace_LatObstacle00.TabIndex = 326
        Me.txtEspace_LatObstacle00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEspace_BasObstacle02
        '
        Me.txtEspace_BasObstacle02.AcceptsReturn = True
        Me.txtEspace_BasObstacle02.BackColor = System.Drawing.Color.LightGray
        Me.txtEspace_BasObstacle02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEspace_BasObstacle02.Enabled = False
        Me.txtEspace_BasObstacle02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEspace_BasObstacle02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEspace_BasObstacle02.Location = New System.Drawing.Point(304, 124)
        Me.txtEspace_BasObstacle02.MaxLength = 0
        Me.txtEspace_BasObstacle02.Name = "txtEspace_BasObstacle02"
        Me.txtEspace_BasObstacle02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEspace_BasObstacle02.Size = New System.Drawing.Size(51, 20)
        Me.txtEspace_BasObstacle02.TabIndex = 349
        Me.txtEspace_BasObstacle02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEspace_BasObstacle01
        '
        Me.txtEspace_BasObstacle01.AcceptsReturn = True
        Me.txtEspace_BasObstacle01.BackColor = System.Drawing.Color.LightGray
        Me.txtEspace_BasObstacle01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEspace_BasObstacle01.Enabled = False
        Me.txtEspace_BasObstacle01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEspace_BasObstacle01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEspace_BasObstacle01.Location = New System.Drawing.Point(304, 104)
        Me.txtEspace_BasObstacle01.MaxLength = 0
        Me.txtEspace_BasObstacle01.Name = "txtEspace_BasObstacle01"
        Me.txtEspace_BasObstacle01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEspace_BasObstacle01.Size = New System.Drawing.Size(51, 20)
        Me.txtEspace_BasObstacle01.TabIndex = 337
        Me.txtEspace_BasObstacle01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEspace_BasObstacle00
        '
        Me.txtEspace_BasObstacle00.AcceptsReturn = True
        Me.txtEspace_BasObstacle00.BackColor = System.Drawing.Color.LightGray
        Me.txtEspace_BasObstacle00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEspace_BasObstacle00.Enabled = False
        Me.txtEspace_BasObstacle00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEspace_BasObstacle00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEspace_BasObstacle00.Location = New System.Drawing.Point(304, 84)
        Me.txtEspace_BasObstacle00.MaxLength = 0
        Me.txtEspace_BasObstacle00.Name = "txtEspace_BasObstacle00"
        Me.txtEspace_BasObstacle00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEspace_BasObstacle00.Size = New System.Drawing.Size(51, 20)
        Me.txtEspace_BasObstacle00.TabIndex = 325
        Me.txtEspace_BasObstacle00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEspace_HautObstacle02
        '
        Me.txtEspace_HautObstacle02.AcceptsReturn = True
        Me.txtEspace_HautObstacle02.BackColor = System.Drawing.Color.LightGray
        Me.txtEspace_HautObstacle02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEspace_HautObstacle02.Enabled = False
        Me.txtEspace_HautObstacle02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEspace_HautObstacle02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEspace_HautObstacle02.Location = New System.Drawing.Point(254, 124)
        Me.txtEspace_HautObstacle02.MaxLength = 0
        Me.txtEspace_HautObstacle02.Name = "txtEspace_HautObstacle02"
        Me.txtEspace_HautObstacle02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEspace_HautObstacle02.Size = New System.Drawing.Size(51, 20)
        Me.txtEspace_HautObstacle02.TabIndex = 348
        Me.txtEspace_HautObstacle02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEspace_HautObstacle01
        '
        Me.txtEspace_HautObstacle01.AcceptsReturn = True
        Me.txtEspace_HautObstacle01.BackColor = System.Drawing.Color.LightGray
        Me.txtEspace_HautObstacle01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEspace_HautObstacle01.Enabled = False
        Me.txtEspace_HautObstacle01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEspace_HautObstacle01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEspace_HautObstacle01.Location = New System.Drawing.Point(254, 104)
        Me.txtEspace_HautObstacle01.MaxLength = 0
        Me.txtEspace_HautObstacle01.Name = "txtEspace_HautObstacle01"
        Me.txtEspace_HautObstacle01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEspace_HautObstacle01.Size = New System.Drawing.Size(51, 20)
        Me.txtEspace_HautObstacle01.TabIndex = 336
        Me.txtEspace_HautObstacle01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEspace_HautObstacle00
        '
        Me.txtEspace_HautObstacle00.AcceptsReturn = True
        Me.txtEspace_HautObstacle00.BackColor = System.Drawing.Color.White
        Me.txtEspace_HautObstacle00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEspace_HautObstacle00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEspace_HautObstacle00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEspace_HautObstacle00.Location = New System.Drawing.Point(254, 84)
        Me.txtEspace_HautObstacle00.MaxLength = 0
        Me.txtEspace_HautObstacle00.Name = "txtEspace_HautObstacle00"
        Me.txtEspace_HautObstacle00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEspace_HautObstacle00.Size = New System.Drawing.Size(51, 20)
        Me.txtEspace_HautObstacle00.TabIndex = 324
        Me.txtEspace_HautObstacle00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDistanceObstacle02
        '
        Me.txtDistanceObstacle02.AcceptsReturn = True
        Me.txtDistanceObstacle02.BackColor = System.Drawing.Color.White
        Me.txtDistanceObstacle02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDistanceObstacle02.Enabled = False
        Me.txtDistanceObstacle02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistanceObstacle02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDistanceObstacle02.Location = New System.Drawing.Point(199, 124)
        Me.txtDistanceObstacle02.MaxLength = 0
        Me.txtDistanceObstacle02.Name = "txtDistanceObstacle02"
        Me.txtDistanceObstacle02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDistanceObstacle02.Size = New System.Drawing.Size(56, 20)
        Me.txtDistanceObstacle02.TabIndex = 347
        Me.txtDistanceObstacle02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDistanceObstacle01
        '
        Me.txtDistanceObstacle01.AcceptsReturn = True
        Me.txtDistanceObstacle01.BackColor = System.Drawing.Color.White
        Me.txtDistanceObstacle01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDistanceObstacle01.Enabled = False
        Me.txtDistanceObstacle01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistanceObstacle01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDistanceObstacle01.Location = New System.Drawing.Point(199, 104)
        Me.txtDistanceObstacle01.MaxLength = 0
        Me.txtDistanceObstacle01.Name = "txtDistanceObstacle01"
        Me.txtDistanceObstacle01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDistanceObstacle01.Size = New System.Drawing.Size(56, 20)
        Me.txtDistanceObstacle01.TabIndex = 335
        Me.txtDistanceObstacle01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDistanceObstacle00
        '
        Me.txtDistanceObstacle00.AcceptsReturn = True
        Me.txtDistanceObstacle00.BackColor = System.Drawing.Color.White
        Me.txtDistanceObstacle00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDistanceObstacle00.Enabled = False
        Me.txtDistanceObstacle00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistanceObstacle00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDistanceObstacle00.Location = New System.Drawing.Point(199, 84)
        Me.txtDistanceObstacle00.MaxLength = 0
        Me.txtDistanceObstacle00.Name = "txtDistanceObstacle00"
        Me.txtDistanceObstacle00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDistanceObstacle00.Size = New System.Drawing.Size(56, 20)
        Me.txtDistanceObstacle00.TabIndex = 323
        Me.txtDistanceObstacle00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLargeurObstacle01
        '
        Me.txtLargeurObstacle01.AcceptsReturn = True
        Me.txtLargeurObstacle01.BackColor = System.Drawing.Color.White
        Me.txtLargeurObstacle01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLargeurObstacle01.Enabled = False
        Me.txtLargeurObstacle01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLargeurObstacle01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLargeurObstacle01.Location = New System.Drawing.Point(145, 104)
        Me.txtLargeurObstacle01.MaxLength = 0
        Me.txtLargeurObstacle01.Name = "txtLargeurObstacle01"
        Me.txtLargeurObstacle01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLargeurObstacle01.Size = New System.Drawing.Size(55, 20)
        Me.txtLargeurObstacle01.TabIndex = 334
        Me.txtLargeurObstacle01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLargeurObstacle02
        '
        Me.txtLargeurObstacle02.AcceptsReturn = True
        Me.txtLargeurObstacle02.BackColor = System.Drawing.Color.White
        Me.txtLargeurObstacle02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLargeurObstacle02.Enabled = False
        Me.txtLargeurObstacle02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLargeurObstacle02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLargeurObstacle02.Location = New System.Drawing.Point(145, 124)
        Me.txtLargeurObstacle02.MaxLength = 0
        Me.txtLargeurObstacle02.Name = "txtLargeurObstacle02"
        Me.txtLargeurObstacle02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLargeurObstacle02.Size = New System.Drawing.Size(55, 20)
        Me.txtLargeurObstacle02.TabIndex = 346
        Me.txtLargeurObstacle02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLargeurObstacle00
        '
        Me.txtLargeurObstacle00.AcceptsReturn = True
        Me.txtLargeurObstacle00.BackColor = System.Drawing.Color.White
        Me.txtLargeurObstacle00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLargeurObstacle00.Enabled = False
        Me.txtLargeurObstacle00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLargeurObstacle00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLargeurObstacle00.Location = New System.Drawing.Point(145, 84)
        Me.txtLargeurObstacle00.MaxLength = 0
        Me.txtLargeurObstacle00.Name = "txtLargeurObstacle00"
        Me.txtLargeurObstacle00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLargeurObstacle00.Size = New System.Drawing.Size(55, 20)
        Me.txtLargeurObstacle00.TabIndex = 322
        Me.txtLargeurObstacle00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtHauteurObstacle01
        '
        Me.TxtHauteurObstacle01.AcceptsReturn = True
        Me.TxtHauteurObstacle01.BackColor = System.Drawing.Color.White
        Me.TxtHauteurObstacle01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtHauteurObstacle01.Enabled = False
        Me.TxtHauteurObstacle01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHauteurObstacle01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtHauteurObstacle01.Location = New System.Drawing.Point(89, 104)
        Me.TxtHauteurObstacle01.MaxLength = 0
        Me.TxtHauteurObstacle01.Name = "TxtHauteurObstacle01"
        Me.TxtHauteurObstacle01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtHauteurObstacle01.Size = New System.Drawing.Size(57, 20)
        Me.TxtHauteurObstacle01.TabIndex = 333
        Me.TxtHauteurObstacle01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtHauteurObstacle02
        '
        Me.TxtHauteurObstacle02.AcceptsReturn = True
        Me.TxtHauteurObstacle02.BackColor = System.Drawing.Color.White
        Me.TxtHauteurObstacle02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtHauteurObstacle02.Enabled = False
        Me.TxtHauteurObstacle02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHauteurObstacle02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtHauteurObstacle02.Location = New System.Drawing.Point(89, 124)
        Me.TxtHauteurObstacle02.MaxLength = 0
        Me.TxtHauteurObstacle02.Name = "TxtHauteurObstacle02"
        Me.TxtHauteurObstacle02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtHauteurObstacle02.Size = New System.Drawing.Size(57, 20)
        Me.TxtHauteurObstacle02.TabIndex = 345
        Me.TxtHauteurObstacle02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtHauteurObstacle00
        '
        Me.TxtHauteurObstacle00.AcceptsReturn = True
        Me.TxtHauteurObstacle00.BackColor = System.Drawing.Color.White
        Me.TxtHauteurObstacle00.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtHauteurObstacle00.Enabled = False
        Me.TxtHauteurObstacle00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHauteurObstacle00.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtHauteurObstacle00.Location = New System.Drawing.Point(89, 84)
        Me.TxtHauteurObstacle00.MaxLength = 0
        Me.TxtHauteurObstacle00.Name = "TxtHauteurObstacle00"
        Me.TxtHauteurObstacle00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtHauteurObstacle00.Size = New System.Drawing.Size(57, 20)
        Me.TxtHauteurObstacle00.TabIndex = 321
        Me.TxtHauteurObstacle00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblObstacles16
        '
        Me.LblObstacles16.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles16.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles16.Location = New System.Drawing.Point(508, 35)
        Me.LblObstacles16.Name = "LblObstacles16"
        Me.LblObstacles16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles16.Size = New System.Drawing.Size(81, 49)
        Me.LblObstacles16.TabIndex = 368
        Me.LblObstacles16.Text = "Teinte"
        Me.LblObstacles16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObstacles20
        '
        Me.LblObstacles20.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles20.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles20.Location = New System.Drawing.Point(647, 35)
        Me.LblObstacles20.Name = "LblObstacles20"
        Me.LblObstacles20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles20.Size = New System.Drawing.Size(29, 49)
        Me.LblObstacles20.TabIndex = 367
        Me.LblObstacles20.Text = "Em %"
        Me.LblObstacles20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObstacles19
        '
        Me.LblObstacles19.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles19.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles19.Location = New System.Drawing.Point(618, 35)
        Me.LblObstacles19.Name = "LblObstacles19"
        Me.LblObstacles19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles19.Size = New System.Drawing.Size(29, 49)
        Me.LblObstacles19.TabIndex = 366
        Me.LblObstacles19.Text = "Re %"
        Me.LblObstacles19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObstacles18
        '
        Me.LblObstacles18.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles18.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles18.Location = New System.Drawing.Point(589, 35)
        Me.LblObstacles18.Name = "LblObstacles18"
        Me.LblObstacles18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles18.Size = New System.Drawing.Size(29, 49)
        Me.LblObstacles18.TabIndex = 365
        Me.LblObstacles18.Text = "Te %"
        Me.LblObstacles18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObstacles00
        '
        Me.LblObstacles00.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles00.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles00.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles00.Location = New System.Drawing.Point(89, 36)
        Me.LblObstacles00.Name = "LblObstacles00"
        Me.LblObstacles00.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles00.Size = New System.Drawing.Size(166, 25)
        Me.LblObstacles00.TabIndex = 364
        Me.LblObstacles00.Text = "Géométrie (mm)"
        Me.LblObstacles00.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObstacles05
        '
        Me.LblObstacles05.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles05.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles05.Location = New System.Drawing.Point(255, 36)
        Me.LblObstacles05.Name = "LblObstacles05"
        Me.LblObstacles05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles05.Size = New System.Drawing.Size(151, 25)
        Me.LblObstacles05.TabIndex = 360
        Me.LblObstacles05.Text = "Espaces périphériques (mm)"
        Me.LblObstacles05.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblObstacles09
        '
        Me.LblObstacles09.BackColor = System.Drawing.Color.LightBlue
        Me.LblObstacles09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblObstacles09.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObstacles09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObstacles09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObstacles09.Location = New System.Drawing.Point(406, 35)
        Me.LblObstacles09.Name = "LblObstacles09"
        Me.LblObstacles09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObstacles09.Size = New System.Drawing.Size(102, 49)
        Me.LblObstacles09.TabIndex = 356
        Me.LblObstacles09.Text = "Résistance thermique m2.K/W"
        Me.LblObstacles09.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fraObstacle02and04
        '
        Me.fraObstacle02and04.AttachedControl = Me.TabControlPanel_Obstacleshorizon
        Me.fraObstacle02and04.Name = "fraObstacle02and04"
        Me.fraObstacle02and04.Text = "Obstacles horizontaux "
        Me.fraObstacle02and04.Visible = False
        '
        'TabControlPanel_exposition
        '
        Me.TabControlPanel_exposition.Controls.Add(Me.fraThermique10)
        Me.TabControlPanel_exposition.Controls.Add(Me.fraThermique01)
        Me.TabControlPanel_exposition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel_exposition.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlPanel_exposition.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel_exposition.Name = "TabControlPanel_exposition"
        Me.TabControlPanel_exposition.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel_exposition.Size = New System.Drawing.Size(691, 634)
        '
        '
        '
        Me.TabControlPanel_exposition.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel_exposition.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel_exposition.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel_exposition.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel_exposition.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel_exposition.Style.GradientAngle = 90
        Me.TabControlPanel_exposition.TabIndex = 12
        Me.TabControlPanel_exposition.TabItem = Me.Tap_exposition
        '
        'fraThermique10
        '
        Me.fraThermique10.AntiAlias = False
        Me.fraThermique10.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.fraThermique10.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraThermique10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraThermique10.Controls.Add(Me.lblThermique00)
        Me.fraThermique10.Controls.Add(Me.fraThermique00)
        Me.fraThermique10.Dock = System.Windows.Forms.DockStyle.Top
        Me.fraThermique10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.fraThermique10.Location = New System.Drawing.Point(1, 1)
        Me.fraThermique10.Name = "fraThermique10"
        Me.fraThermique10.Size = New System.Drawing.Size(689, 187)
        '
        '
        '
        Me.fraThermique10.Style.BackColor = System.Drawing.Color.Transparent
        Me.fraThermique10.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.fraThermique10.Style.BackColorGradientAngle = 90
        Me.fraThermique10.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraThermique10.Style.BorderBottomWidth = 1
        Me.fraThermique10.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.fraThermique10.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraThermique10.Style.BorderLeftWidth = 1
        Me.fraThermique10.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraThermique10.Style.BorderRightWidth = 1
        Me.fraThermique10.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.fraThermique10.Style.BorderTopWidth = 1
        Me.fraThermique10.Style.CornerDiameter = 4
        Me.fraThermique10.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.fraThermique10.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.fraThermique10.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.fraThermique10.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.fraThermique10.TabIndex = 496
        '
        'lblThermique00
        '
        Me.lblThermique00.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblThermique00.CanvasColor = System.Drawing.SystemColors.Control
        Me.lblThermique00.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblThermique00.Controls.Add(Me.optThermique00)
        Me.lblThermique00.Controls.Add(Me.optThermique01)
        Me.lblThermique00.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblThermique00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThermique00.Location = New System.Drawing.Point(0, 0)
        Me.lblThermique00.Name = "lblThermique00"
        Me.lblThermique00.Size = New System.Drawing.Size(683, 43)
        '
        '
        '
        Me.lblThermique00.Style.BackColor = System.Drawing.Color.Transparent
        Me.lblThermique00.Style.BackColor2 = System.Drawing.Color.Transparent
        Me.lblThermique00.Style.BackColorGradientAngle = 90
        Me.lblThermique00.Style.BorderBottomWidth = 1
        Me.lblThermique00.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.lblThermique00.Style.BorderLeftWidth = 1
        Me.lblThermique00.Style.BorderRightWidth = 1
        Me.lblThermique00.Style.BorderTopWidth = 1
        Me.lblThermique00.Style.CornerDiameter = 4
        Me.lblThermique00.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblThermique00.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.lblThermique00.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.lblThermique00.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.lblThermique00.TabIndex = 4
        '
        'optThermique00
        '
        Me.optThermique00.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.optThermique00.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optThermique00.Checked = True
        Me.optThermique00.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optThermique00.CheckValue = "Y"
        Me.optThermique00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optThermique00.Location = New System.Drawing.Point(39, 1)
        Me.optThermique00.Name = "optThermique00"
        '
        '
        '
        Me.optThermique00.Size = New System.Drawing.Size(48, 23)
        Me.optThermique00.TabIndex = 1
        Me.optThermique00.Text = "Non"
        '
        'optThermique01
        '
        Me.optThermique01.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.optThermique01.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optThermique01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optThermique01.Location = New System.Drawing.Point(392, 3)
        Me.optThermique01.Name = "optThermique01"
        '
        '
        '
        Me.optThermique01.Size = New System.Drawing.Size(47, 23)
        Me.optThermique01.TabIndex = 2
        Me.optThermique01.Text = "Oui"
        '
        'fraThermique00
        '
        Me.fraThermique00.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.fraThermique00.CanvasColor = System.Drawing.SystemColors.Control
        Me.fraThermique00.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.fraThermique00.Controls.Add(Me.ChChoixLocal04)
        Me.fraThermique00.Controls.Add(Me.lblThermique08)
        Me.fraThermique00.Controls.Add(Me.btn_QuestionExposition)
        Me.fraThermique00.Controls.Add(Me.ChChoixLocal02)
        Me.fraThermique00.Controls.Add(Me.ChChoixLocal01)
        Me.fraThermique00.Controls.Add(Me.ChChoixLocal03)
        Me.fraThermique00.Controls.Add(Me.chkThermique08)
        Me.fraThermique00.Controls.Add(Me.ChChoixLocal00)
        Me.fraThermique00.Controls.Add(Me.chkThermique05)
        Me.fraThermique00.Controls.Add(Me.chkThermique04)
        Me.fraThermique00.Controls.Add(Me.chkThermique06)
        Me.fraThermique00.Controls.Add(Me.chkThermique07)
        Me.fraThermique00.Controls.Add(Me.chkThermique02)
        Me.fraThermique00.Controls.Add(Me.chkThermique03)
        Me.fraThermique00.Controls.Add(Me.chkThermique01)
        Me.fraThermique00.Controls.Add(Me.chkThermique00)
        Me.fraThermique00.Controls.Add(Me.cmdThermique01)
        Me.fraThermique00.Controls.Add(Me.cmdThermique00)
        Me.fraThermique00.Location = New System.Drawing.Point(5, 26)
        Me.fraThermique00.Name = "fraThermique00"
        Me.fraThermique00.Size = New System.Drawing.Size(676, 155)
        Me.fraThermique00.TabIndex = 5
        Me.fraThermique00.Text = "Exposition"
        '
        'ChChoixLocal04
        '
        Me.ChChoixLocal04.AllowDrop = True
        Me.ChChoixLocal04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChChoixLocal04.Location = New System.Drawing.Point(92, 55)
        Me.ChChoixLocal04.Name = "ChChoixLocal04"
        '
        '
        '
        Me.ChChoixLocal04.Size = New System.Drawing.Size(177, 25)
        Me.ChChoixLocal04.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ChChoixLocal04.TabIndex = 612
        Me.ChChoixLocal04.Text = "Locaux climatisés"
        '
        'lblThermique08
        '
        Me.lblThermique08.AutoSize = True
        Me.lblThermique08.Location = New System.Drawing.Point(11, 115)
        Me.lblThermique08.Name = "lblThermique08"
        Me.lblThermique08.Size = New System.Drawing.Size(331, 15)
        Me.lblThermique08.TabIndex = 611
        Me.lblThermique08.Text = "Non utilisable pour les calculs de casse thermique"
        Me.lblThermique08.Visible = False
        '
        'btn_QuestionExposition
        '
        Me.btn_QuestionExposition.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_QuestionExposition.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_QuestionExposition.Location = New System.Drawing.Point(654, 82)
        Me.btn_QuestionExposition.Name = "btn_QuestionExposition"
        Me.btn_QuestionExposition.Size = New System.Drawing.Size(22, 23)
        Me.btn_QuestionExposition.TabIndex = 610
        Me.btn_QuestionExposition.Text = "?"
        Me.btn_QuestionExposition.Visible = False
        '
        'ChChoixLocal02
        '
        Me.ChChoixLocal02.Checked = True
        Me.ChChoixLocal02.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChChoixLocal02.CheckValue = "Y"
        Me.ChChoixLocal02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChChoixLocal02.Location = New System.Drawing.Point(386, 55)
        Me.ChChoixLocal02.Name = "ChChoixLocal02"
        '
        '
        '
        Me.ChChoixLocal02.Size = New System.Drawing.Size(156, 25)
        Me.ChChoixLocal02.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ChChoixLocal02.TabIndex = 28
        Me.ChChoixLocal02.Text = "Ombre portée"
        '
        'ChChoixLocal01
        '
        Me.ChChoixLocal01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChChoixLocal01.Location = New System.Drawing.Point(268, 55)
        Me.ChChoixLocal01.Name = "ChChoixLocal01"
        '
        '
        '
        Me.ChChoixLocal01.Size = New System.Drawing.Size(123, 25)
        Me.ChChoixLocal01.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ChChoixLocal01.TabIndex = 27
        Me.ChChoixLocal01.Text = "Local chauffé"
        '
        'ChChoixLocal03
        '
        Me.ChChoixLocal03.AllowDrop = True
        Me.ChChoixLocal03.Checked = True
        Me.ChChoixLocal03.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChChoixLocal03.CheckValue = "Y"
        Me.ChChoixLocal03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChChoixLocal03.Location = New System.Drawing.Point(386, 80)
        Me.ChChoixLocal03.Name = "ChChoixLocal03"
        '
        '
        '
        Me.ChChoixLocal03.Size = New System.Drawing.Size(266, 27)
        Me.ChChoixLocal03.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ChChoixLocal03.TabIndex = 26
        Me.ChChoixLocal03.Text = "Coefficients d’échanges superficiels variables "
        Me.ChChoixLocal03.Visible = False
        '
        'chkThermique08
        '
        Me.chkThermique08.AllowDrop = True
        Me.chkThermique08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThermique08.Location = New System.Drawing.Point(92, 80)
        Me.chkThermique08.Name = "chkThermique08"
        '
        '
        '
        Me.chkThermique08.Size = New System.Drawing.Size(205, 31)
        Me.chkThermique08.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkThermique08.TabIndex = 26
        Me.chkThermique08.Text = "Calcul en Conditions Forfaitaires "
        '
        'ChChoixLocal00
        '
        Me.ChChoixLocal00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChChoixLocal00.Location = New System.Drawing.Point(92, 55)
        Me.ChChoixLocal00.Name = "ChChoixLocal00"
        '
        '
        '
        Me.ChChoixLocal00.Size = New System.Drawing.Size(177, 23)
        Me.ChChoixLocal00.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ChChoixLocal00.TabIndex = 25
        Me.ChChoixLocal00.Text = "Local climatisé"
        '
        'chkThermique05
        '
        Me.chkThermique05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThermique05.Location = New System.Drawing.Point(268, 30)
        Me.chkThermique05.Name = "chkThermique05"
        '
        '
        '
        Me.chkThermique05.Size = New System.Drawing.Size(75, 23)
        Me.chkThermique05.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkThermique05.TabIndex = 24
        Me.chkThermique05.Text = "Ouest"
        '
        'chkThermique04
        '
        Me.chkThermique04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThermique04.Location = New System.Drawing.Point(268, 5)
        Me.chkThermique04.Name = "chkThermique04"
        '
        '
        '
        Me.chkThermique04.Size = New System.Drawing.Size(75, 23)
        Me.chkThermique04.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkThermique04.TabIndex = 23
        Me.chkThermique04.Text = "Est"
        '
        'chkThermique06
        '
        Me.chkThermique06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThermique06.Location = New System.Drawing.Point(386, 5)
        Me.chkThermique06.Name = "chkThermique06"
        '
        '
        '
        Me.chkThermique06.Size = New System.Drawing.Size(95, 23)
        Me.chkThermique06.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkThermique06.TabIndex = 22
        Me.chkThermique06.Text = "Sud-Est"
        '
        'chkThermique07
        '
        Me.chkThermique07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThermique07.Location = New System.Drawing.Point(386, 30)
        Me.chkThermique07.Name = "chkThermique07"
        '
        '
        '
        Me.chkThermique07.Size = New System.Drawing.Size(95, 23)
        Me.chkThermique07.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkThermique07.TabIndex = 21
        Me.chkThermique07.Text = "Nord-Ouest"
        '
        'chkThermique02
        '
        Me.chkThermique02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThermique02.Location = New System.Drawing.Point(178, 5)
        Me.chkThermique02.Name = "chkThermique02"
        '
        '
        '
        Me.chkThermique02.Size = New System.Drawing.Size(91, 23)
        Me.chkThermique02.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkThermique02.TabIndex = 20
        Me.chkThermique02.Text = "Nord-Est"
        '
        'chkThermique03
        '
        Me.chkThermique03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThermique03.Location = New System.Drawing.Point(178, 30)
        Me.chkThermique03.Name = "chkThermique03"
        '
        '
        '
        Me.chkThermique03.Size = New System.Drawing.Size(91, 23)
        Me.chkThermique03.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkThermique03.TabIndex = 19
        Me.chkThermique03.Text = "Sud-Ouest"
        '
        'chkThermique01
        '
        Me.chkThermique01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThermique01.Location = New System.Drawing.Point(92, 30)
        Me.chkThermique01.Name = "chkThermique01"
        '
        '
        '
        Me.chkThermique01.Size = New System.Drawing.Size(80, 23)
        Me.chkThermique01.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkThermique01.TabIndex = 18
        Me.chkThermique01.Text = "Sud"
        '
        'chkThermique00
        '
        Me.chkThermique00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThermique00.Location = New System.Drawing.Point(92, 5)
        Me.chkThermique00.Name = "chkThermique00"
        '
        '
        '
        Me.chkThermique00.Size = New System.Drawing.Size(75, 23)
        Me.chkThermique00.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkThermique00.TabIndex = 17
        Me.chkThermique00.Text = "Nord"
        '
        'cmdThermique01
        '
        Me.cmdThermique01.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdThermique01.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdThermique01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdThermique01.Location = New System.Drawing.Point(3, 53)
        Me.cmdThermique01.Name = "cmdThermique01"
        Me.cmdThermique01.Size = New System.Drawing.Size(65, 22)
        Me.cmdThermique01.TabIndex = 16
        Me.cmdThermique01.Text = "Aucune"
        '
        'cmdThermique00
        '
        Me.cmdThermique00.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdThermique00.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdThermique00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdThermique00.Location = New System.Drawing.Point(3, 6)
        Me.cmdThermique00.Name = "cmdThermique00"
        Me.cmdThermique00.Size = New System.Drawing.Size(65, 22)
        Me.cmdThermique00.TabIndex = 15
        Me.cmdThermique00.Text = "Toutes"
        '
        'fraThermique01
        '
        Me.fraThermique01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraThermique01.BackColor = System.Drawing.Color.Transparent
        Me.fraThermique01.Controls.Add(Me.GroupPanel_exposition)
        Me.fraThermique01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fraThermique01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraThermique01.Location = New System.Drawing.Point(1, 185)
        Me.fraThermique01.Name = "fraThermique01"
        Me.fraThermique01.Size = New System.Drawing.Size(689, 436)
        Me.fraThermique01.TabIndex = 25
        Me.fraThermique01.TabStop = False
        '
        'GroupPanel_exposition
        '
        Me.GroupPanel_exposition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel_exposition.AntiAlias = False
        Me.GroupPanel_exposition.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GroupPanel_exposition.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_exposition.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_exposition.Controls.Add(Me.lblCityCountry)
        Me.GroupPanel_exposition.Controls.Add(Me.lblConditionCountry)
        Me.GroupPanel_exposition.Controls.Add(Me.cmdThermiqueToDifine)
        Me.GroupPanel_exposition.Controls.Add(Me.T_MSFlexGridCondition)
        Me.GroupPanel_exposition.Controls.Add(Me.Nom_fich_cdt_clim)
        Me.GroupPanel_exposition.Controls.Add(Me.lblThermique02)
        Me.GroupPanel_exposition.Controls.Add(Me.cmdThermique04)
        Me.GroupPanel_exposition.Controls.Add(Me.cmdThermique02)
        Me.GroupPanel_exposition.Controls.Add(Me.lblConditionClim01)
        Me.GroupPanel_exposition.Controls.Add(Me.cmdThermique03)
        Me.GroupPanel_exposition.Controls.Add(Me.lblInconnu)
        Me.GroupPanel_exposition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
