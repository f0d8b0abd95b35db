<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormatData
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormatData))
        Me.cbxLineWeight = New System.Windows.Forms.ComboBox
        Me.TabFormatData = New System.Windows.Forms.TabControl
        Me.TabLine = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbxAreaBackground = New System.Windows.Forms.ComboBox
        Me.lblLineBackground = New System.Windows.Forms.Label
        Me.gbxLineSample = New System.Windows.Forms.GroupBox
        Me.gbxCoordinate = New System.Windows.Forms.GroupBox
        Me.rbnCoordinateCustom = New System.Windows.Forms.RadioButton
        Me.rbnCoordinateAuto = New System.Windows.Forms.RadioButton
        Me.cbxCoordinateStyle = New System.Windows.Forms.ComboBox
        Me.cbxCoordinateForecolor = New System.Windows.Forms.ComboBox
        Me.lblCoordinateForecolor = New System.Windows.Forms.Label
        Me.lblCoordinateForeground = New System.Windows.Forms.Label
        Me.gbxLine = New System.Windows.Forms.GroupBox
        Me.lblLineWeight = New System.Windows.Forms.Label
        Me.lblLineColor = New System.Windows.Forms.Label
        Me.lblLineStyle = New System.Windows.Forms.Label
        Me.cbxLineColor = New System.Windows.Forms.ComboBox
        Me.cbxLineStyle = New System.Windows.Forms.ComboBox
        Me.rbnLineCustom = New System.Windows.Forms.RadioButton
        Me.rbnLineAuto = New System.Windows.Forms.RadioButton
        Me.TabAxis = New System.Windows.Forms.TabPage
        Me.gbxAxisYSample = New System.Windows.Forms.GroupBox
        Me.gbxAxisXSample = New System.Windows.Forms.GroupBox
        Me.gbxAxisY = New System.Windows.Forms.GroupBox
        Me.lblAxisYWeight = New System.Windows.Forms.Label
        Me.lblAxisYColor = New System.Windows.Forms.Label
        Me.lblAxisYStyle = New System.Windows.Forms.Label
        Me.cbxAxisYWeight = New System.Windows.Forms.ComboBox
        Me.cbxAxisYColor = New System.Windows.Forms.ComboBox
        Me.cbxAxisYStyle = New System.Windows.Forms.ComboBox
        Me.rbnAxisYCustom = New System.Windows.Forms.RadioButton
        Me.rbnAxisYAuto = New System.Windows.Forms.RadioButton
        Me.gbxAxisX = New System.Windows.Forms.GroupBox
        Me.lblAxisXWeight = New System.Windows.Forms.Label
        Me.lblAxisXColor = New System.Windows.Forms.Label
        Me.lblAxisXStyle = New System.Windows.Forms.Label
        Me.cbxAxisXWeight = New System.Windows.Forms.ComboBox
        Me.cbxAxisXColor = New System.Windows.Forms.ComboBox
        Me.cbxAxisXStyle = New System.Windows.Forms.ComboBox
        Me.rbnAxisXCustom = New System.Windows.Forms.RadioButton
        Me.rbnAxisXAuto = New System.Windows.Forms.RadioButton
        Me.TabText = New System.Windows.Forms.TabPage
        Me.lblTextColor = New System.Windows.Forms.Label
        Me.cbxTextColor = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbxTextSize = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbxTextStyle = New System.Windows.Forms.ComboBox
        Me.cbxTextFont = New System.Windows.Forms.ComboBox
        Me.rtbText = New System.Windows.Forms.RichTextBox
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.TabFormatData.SuspendLayout()
        Me.TabLine.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbxCoordinate.SuspendLayout()
        Me.gbxLine.SuspendLayout()
        Me.TabAxis.SuspendLayout()
        Me.gbxAxisY.SuspendLayout()
        Me.gbxAxisX.SuspendLayout()
        Me.TabText.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbxLineWeight
        '
        Me.cbxLineWeight.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbxLineWeight.Location = New System.Drawing.Point(94, 174)
        Me.cbxLineWeight.Name = "cbxLineWeight"
        Me.cbxLineWeight.Size = New System.Drawing.Size(112, 21)
        Me.cbxLineWeight.TabIndex = 0
        Me.cbxLineWeight.Text = "Normal"
        '
        'TabFormatData
        '
        Me.TabFormatData.Controls.Add(Me.TabLine)
        Me.TabFormatData.Controls.Add(Me.TabAxis)
        Me.TabFormatData.Controls.Add(Me.TabText)
        Me.TabFormatData.Location = New System.Drawing.Point(5, 4)
        Me.TabFormatData.Name = "TabFormatData"
        Me.TabFormatData.SelectedIndex = 0
        Me.TabFormatData.Size = New System.Drawing.Size(514, 329)
        Me.TabFormatData.TabIndex = 1
        '
        'TabLine
        '
        Me.TabLine.Controls.Add(Me.GroupBox2)
        Me.TabLine.Controls.Add(Me.gbxLineSample)
        Me.TabLine.Controls.Add(Me.gbxCoordinate)
        Me.TabLine.Controls.Add(Me.gbxLine)
        Me.TabLine.Location = New System.Drawing.Point(4, 22)
        Me.TabLine.Name = "TabLine"
        Me.TabLine.Padding = New System.Windows.Forms.Padding(3)
        Me.TabLine.Size = New System.Drawing.Size(506, 303)
        Me.TabLine.TabIndex = 0
        Me.TabLine.Text = "     Line     "
        Me.TabLine.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbxAreaBackground)
        Me.GroupBox2.Controls.Add(Me.lblLineBackground)
        Me.GroupBox2.Location = New System.Drawing.Point(267, 183)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(239, 114)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Area"
        '
        'cbxAreaBackground
        '
        Me.cbxAreaBackground.BackColor = System.Drawing.Color.Blue
        Me.cbxAreaBackground.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbxAreaBackground.DropDownHeight = 1
        Me.cbxAreaBackground.IntegralHeight = False
        Me.cbxAreaBackground.Location = New System.Drawing.Point(84, 35)
        Me.cbxAreaBackground.Name = "cbxAreaBackground"
        Me.cbxAreaBackground.Size = New System.Drawing.Size(112, 21)
        Me.cbxAreaBackground.TabIndex = 4
        '
        'lblLineBackground
        '
        Me.lblLineBackground.AutoSize = True
        Me.lblLineBackground.Location = New System.Drawing.Point(7, 38)
        Me.lblLineBackground.Name = "lblLineBackground"
        Me.lblLineBackground.Size = New System.Drawing.Size(71, 13)
        Me.lblLineBackground.TabIndex = 6
        Me.lblLineBackground.Text = "Background :"
        '
        'gbxLineSample
        '
        Me.gbxLineSample.Location = New System.Drawing.Point(7, 221)
        Me.gbxLineSample.Name = "gbxLineSample"
        Me.gbxLineSample.Size = New System.Drawing.Size(245, 76)
        Me.gbxLineSample.TabIndex = 2
        Me.gbxLineSample.TabStop = False
        Me.gbxLineSample.Text = "Sample"
        '
        'gbxCoordinate
        '
        Me.gbxCoordinate.Controls.Add(Me.rbnCoordinateCustom)
        Me.gbxCoordinate.Controls.Add(Me.rbnCoordinateAuto)
        Me.gbxCoordinate.Controls.Add(Me.cbxCoordinateStyle)
        Me.gbxCoordinate.Controls.Add(Me.cbxCoordinateForecolor)
        Me.gbxCoordinate.Controls.Add(Me.lblCoordinateForecolor)
        Me.gbxCoordinate.Controls.Add(Me.lblCoordinateForeground)
        Me.gbxCoordinate.Location = New System.Drawing.Point(267, 6)
        Me.gbxCoordinate.Name = "gbxCoordinate"
        Me.gbxCoordinate.Size = New System.Drawing.Size(245, 171)
        Me.gbxCoordinate.TabIndex = 1
        Me.gbxCoordinate.TabStop = False
        Me.gbxCoordinate.Text = "Coordinate"
        '
        'rbnCoordinateCustom
        '
        Me.rbnCoordinateCustom.AutoSize = True
        Me.rbnCoordinateCustom.Checked = True
        Me.rbnCoordinateCustom.Location = New System.Drawing.Point(6, 51)
        Me.rbnCoordinateCustom.Name = "rbnCoordinateCustom"
        Me.rbnCoordinateCustom.Size = New System.Drawing.Size(60, 17)
        Me.rbnCoordinateCustom.TabIndex = 14
        Me.rbnCoordinateCustom.TabStop = True
        Me.rbnCoordinateCustom.Text = "Custom"
        Me.rbnCoordinateCustom.UseVisualStyleBackColor = True
        '
        'rbnCoordinateAuto
        '
        Me.rbnCoordinateAuto.AutoSize = True
        Me.rbnCoordinateAuto.Location = New System.Drawing.Point(6, 19)
        Me.rbnCoordinateAuto.Name = "rbnCoordinateAuto"
        Me.rbnCoordinateAuto.Size = New System.Drawing.Size(72, 17)
        Me.rbnCoordinateAuto.TabIndex = 13
        Me.rbnCoordinateAuto.Text = "Automatic"
        Me.rbnCoordinateAuto.UseVisualStyleBackColor = True
        '
        'cbxCoordinateStyle
        '
        Me.cbxCoordinateStyle.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbxCoordinateStyle.Location = New System.Drawing.Point(84, 80)
        Me.cbxCoordinateStyle.Name = "cbxCoordinateStyle"
        Me.cbxCoordinateStyle.Size = New System.Drawing.Size(112, 21)
        Me.cbxCoordinateStyle.TabIndex = 12
        Me.cbxCoordinateStyle.Text = "Dot"
        '
        'cbxCoordinateForecolor
        '
        Me.cbxCoordinateForecolor.BackColor = System.Drawing.SystemColors.InfoText
        Me.cbxCoordinateForecolor.DropDownHeight = 1
        Me.cbxCoordinateForecolor.FormattingEnabled = True
        Me.cbxCoordinateForecolor.IntegralHeight = False
        Me.cbxCoordinateForecolor.Location = New System.Drawing.Point(84, 117)
        Me.cbxCoordinateForecolor.Name = "cbxCoordinateForecolor"
        Me.cbxCoordinateForecolor.Size = New System.Drawing.Size(112, 21)
        Me.cbxCoordinateForecolor.TabIndex = 11
        '
        'lblCoordinateForecolor
        '
        Me.lblCoordinateForecolor.AutoSize = True
        Me.lblCoordinateForecolor.Location = New System.Drawing.Point(20, 120)
        Me.lblCoordinateForecolor.Name = "lblCoordinateForecolor"
        Me.lblCoordinateForecolor.Size = New System.Drawing.Size(51, 13)
        Me.lblCoordinateForecolor.TabIndex = 10
        Me.lblCoordinateForecolor.Text = "Forecolor"
        '
        'lblCoordinateForeground
        '
        Me.lblCoordinateForeground.AutoSize = True
        Me.lblCoordinateForeground.Location = New System.Drawing.Point(20, 83)
        Me.lblCoordinateForeground.Name = "lblCoordinateForeground"
        Me.lblCoordinateForeground.Size = New System.Drawing.Size(36, 13)
        Me.lblCoordinateForeground.TabIndex = 8
        Me.lblCoordinateForeground.Text = "Style :"
        '
        'gbxLine
        '
        Me.gbxLine.Controls.Add(Me.lblLineWeight)
        Me.gbxLine.Controls.Add(Me.lblLineColor)
        Me.gbxLine.Controls.Add(Me.lblLineStyle)
        Me.gbxLine.Controls.Add(Me.cbxLineWeight)
        Me.gbxLine.Controls.Add(Me.cbxLineColor)
        Me.gbxLine.Controls.Add(Me.cbxLineStyle)
        Me.gbxLine.Controls.Add(Me.rbnLineCustom)
        Me.gbxLine.Controls.Add(Me.rbnLineAuto)
        Me.gbxLine.Location = New System.Drawing.Point(7, 6)
        Me.gbxLine.Name = "gbxLine"
        Me.gbxLine.Size = New System.Drawing.Size(245, 209)
        Me.gbxLine.TabIndex = 0
        Me.gbxLine.TabStop = False
        Me.gbxLine.Text = "Line"
        '
        'lblLineWeight
        '
        Me.lblLineWeight.AutoSize = True
        Me.lblLineWeight.Location = New System.Drawing.Point(18, 177)
        Me.lblLineWeight.Name = "lblLineWeight"
        Me.lblLineWeight.Size = New System.Drawing.Size(47, 13)
        Me.lblLineWeight.TabIndex = 7
        Me.lblLineWeight.Text = "Weight :"
        '
        'lblLineColor
        '
        Me.lblLineColor.AutoSize = True
        Me.lblLineColor.Location = New System.Drawing.Point(18, 140)
        Me.lblLineColor.Name = "lblLineColor"
        Me.lblLineColor.Size = New System.Drawing.Size(37, 13)
        Me.lblLineColor.TabIndex = 6
        Me.lblLineColor.Text = "Color :"
        '
        'lblLineStyle
        '
        Me.lblLineStyle.AutoSize = True
        Me.lblLineStyle.Location = New System.Drawing.Point(18, 103)
        Me.lblLineStyle.Name = "lblLineStyle"
        Me.lblLineStyle.Size = New System.Drawing.Size(36, 13)
        Me.lblLineStyle.TabIndex = 5
        Me.lblLineStyle.Text = "Style :"
        '
        'cbxLineColor
        '
        Me.cbxLineColor.BackColor = System.Drawing.Color.Blue
        Me.cbxLineColor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbxLineColor.DropDownHeight = 1
        Me.cbxLineColor.IntegralHeight = False
        Me.cbxLineColor.Location = New System.Drawing.Point(94, 137)
        Me.cbxLineColor.Name = "cbxLineColor"
        Me.cbxLineColor.Size = New System.Drawing.Size(112, 21)
        Me.cbxLineColor.TabIndex = 4
        '
        'cbxLineStyle
        '
        Me.cbxLineStyle.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbxLineStyle.Location = New System.Drawing.Point(94, 100)
        Me.cbxLineStyle.Name = "cbxLineStyle"
        Me.cbxLineStyle.Size = New System.Drawing.Size(112, 21)
        Me.cbxLineStyle.TabIndex = 3
        Me.cbxLineStyle.Text = "Dot"
        '
        'rbnLineCustom
        '
        Me.rbnLineCustom.AutoSize = True
        Me.rbnLineCustom.Checked = True
        Me.rbnLineCustom.Location = New System.Drawing.Point(6, 51)
        Me.rbnLineCustom.Name = "rbnLineCustom"
        Me.rbnLineCustom.Size = New System.Drawing.Size(60, 17)
        Me.rbnLineCustom.TabIndex = 2
        Me.rbnLineCustom.TabStop = True
        Me.rbnLineCustom.Text = "Custom"
        Me.rbnLineCustom.UseVisualStyleBackColor = True
        '
        'rbnLineAuto
        '
        Me.rbnLineAuto.AutoSize = True
        Me.rbnLineAuto.Location = New System.Drawing.Point(6, 19)
        Me.rbnLineAuto.Name = "rbnLineAuto"
        Me.rbnLineAuto.Size = New System.Drawing.Size(72, 17)
        Me.rbnLineAuto.TabIndex = 0
        Me.rbnLineAuto.Text = "Automatic"
        Me.rbnLineAuto.UseVisualStyleBackColor = True
        '
        'TabAxis
        '
        Me.TabAxis.Controls.Add(Me.gbxAxisYSample)
        Me.TabAxis.Controls.Add(Me.gbxAxisXSample)
        Me.TabAxis.Controls.Add(Me.gbxAxisY)
        Me.TabAxis.Controls.Add(Me.gbxAxisX)
        Me.TabAxis.Location = New System.Drawing.Point(4, 22)
        Me.TabAxis.Name = "TabAxis"
        Me.TabAxis.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAxis.Size = New System.Drawing.Size(506, 303)
        Me.TabAxis.TabIndex = 1
        Me.TabAxis.Text = "     Axis     "
        Me.TabAxis.UseVisualStyleBackColor = True
        '
        'gbxAxisYSample
        '
        Me.gbxAxisYSample.Location = New System.Drawing.Point(265, 221)
        Me.gbxAxisYSample.Name = "gbxAxisYSample"
        Me.gbxAxisYSample.Size = New System.Drawing.Size(238, 76)
        Me.gbxAxisYSample.TabIndex = 4
        Me.gbxAxisYSample.TabStop = False
        Me.gbxAxisYSample.Text = "Sample"
        '
        'gbxAxisXSample
        '
        Me.gbxAxisXSample.Location = New System.Drawing.Point(6, 221)
        Me.gbxAxisXSample.Name = "gbxAxisXSample"
        Me.gbxAxisXSample.Size = New System.Drawing.Size(245, 76)
        Me.gbxAxisXSample.TabIndex = 3
        Me.gbxAxisXSample.TabStop = False
        Me.gbxAxisXSample.Text = "Sample"
        '
        'gbxAxisY
        '
        Me.gbxAxisY.Controls.Add(Me.lblAxisYWeight)
        Me.gbxAxisY.Controls.Add(Me.lblAxisYColor)
        Me.gbxAxisY.Controls.Add(Me.lblAxisYStyle)
        Me.gbxAxisY.Controls.Add(Me.cbxAxisYWeight)
        Me.gbxAxisY.Controls.Add(Me.cbxAxisYColor)
        Me.gbxAxisY.Controls.Add(Me.cbxAxisYStyle)
        Me.gbxAxisY.Controls.Add(Me.rbnAxisYCustom)
        Me.gbxAxisY.Controls.Add(Me.rbnAxisYAuto)
        Me.gbxAxisY.Location = New System.Drawing.Point(265, 6)
        Me.gbxAxisY.Name = "gbxAxisY"
        Me.gbxAxisY.Size = New System.Drawing.Size(245, 208)
        Me.gbxAxisY.TabIndex = 2
        Me.gbxAxisY.TabStop = False
        Me.gbxAxisY.Text = "Axis Y"
        '
        'lblAxisYWeight
        '
        Me.lblAxisYWeight.AutoSize = True
        Me.lblAxisYWeight.Location = New System.Drawing.Point(18, 177)
        Me.lblAxisYWeight.Name = "lblAxisYWeight"
        Me.lblAxisYWeight.Size = New System.Drawing.Size(47, 13)
        Me.lblAxisYWeight.TabIndex = 7
        Me.lblAxisYWeight.Text = "Weight :"
        '
        'lblAxisYColor
        '
        Me.lblAxisYColor.AutoSize = True
        Me.lblAxisYColor.Location = New System.Drawing.Point(18, 140)
        Me.lblAxisYColor.Name = "lblAxisYColor"
        Me.lblAxisYColor.Size = New System.Drawing.Size(37, 13)
        Me.lblAxisYColor.TabIndex = 6
        Me.lblAxisYColor.Text = "Color :"
        '
        'lblAxisYStyle
        '
        Me.lblAxisYStyle.AutoSize = True
        Me.lblAxisYStyle.Location = New System.Drawing.Point(18, 103)
        Me.lblAxisYStyle.Name = "lblAxisYStyle"
        Me.lblAxisYStyle.Size = New System.Drawing.Size(36, 13)
        Me.lblAxisYStyle.TabIndex = 5
        Me.lblAxisYStyle.Text = "Style :"
        '
        'cbxAxisYWeight
        '
        Me.cbxAxisYWeight.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbxAxisYWeight.Location = New System.Drawing.Point(94, 174)
        Me.cbxAxisYWeight.Name = "cbxAxisYWeight"
        Me.cbxAxisYWeight.Size = New System.Drawing.Size(112, 21)
        Me.cbxAxisYWeight.TabIndex = 0
        Me.cbxAxisYWeight.Text = "Normal"
        '
        'cbxAxisYColor
        '
        Me.cbxAxisYColor.BackColor = System.Drawing.Color.Blue
        Me.cbxAxisYColor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbxAxisYColor.DropDownHeight = 1
        Me.cbxAxisYColor.IntegralHeight = False
        Me.cbxAxisYColor.Location = New System.Drawing.Point(94, 137)
        Me.cbxAxisYColor.Name = "cbxAxisYColor"
        Me.cbxAxisYColor.Size = New System.Drawing.Size(112, 21)
        Me.cbxAxisYColor.TabIndex = 4
        '
        'cbxAxisYStyle
        '
        Me.cbxAxisYStyle.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbxAxisYStyle.Location = New System.Drawing.Point(94, 100)
        Me.cbxAxisYStyle.Name = "cbxAxisYStyle"
        Me.cbxAxisYStyle.Size = New System.Drawing.Size(112, 21)
        Me.cbxAxisYStyle.TabIndex = 3
        Me.cbxAxisYStyle.Text = "Dot"
        '
        'rbnAxisYCustom
        '
        Me.rbnAxisYCustom.AutoSize = True
        Me.rbnAxisYCustom.Location = New System.Drawing.Point(6, 55)
        Me.rbnAxisYCustom.Name = "rbnAxisYCustom"
        Me.rbnAxisYCustom.Size = New System.Drawing.Size(60, 17)
        Me.rbnAxisYCustom.TabIndex = 2
        Me.rbnAxisYCustom.Text = "Custom"
        Me.rbnAxisYCustom.UseVisualStyleBackColor = True
        '
        'rbnAxisYAuto
        '
        Me.rbnAxisYAuto.AutoSize = True
        Me.rbnAxisYAuto.Checked = True
        Me.rbnAxisYAuto.Location = New System.Drawing.Point(6, 19)
        Me.rbnAxisYAuto.Name = "rbnAxisYAuto"
        Me.rbnAxisYAuto.Size = New System.Drawing.Size(72, 17)
        Me.rbnAxisYAuto.TabIndex = 0
        Me.rbnAxisYAuto.TabStop = True
        Me.rbnAxisYAuto.Text = "Automatic"
        Me.rbnAxisYAuto.UseVisualStyleBackColor = True
        '
        'gbxAxisX
        '
        Me.gbxAxisX.Controls.Add(Me.lblAxisXWeight)
        Me.gbxAxisX.Controls.Add(Me.lblAxisXColor)
        Me.gbxAxisX.Controls.Add(Me.lblAxisXStyle)
        Me.gbxAxisX.Controls.Add(Me.cbxAxisXWeight)
        Me.gbxAxisX.Controls.Add(Me.cbxAxisXColor)
        Me.gbxAxisX.Controls.Add(Me.cbxAxisXStyle)
        Me.gbxAxisX.Controls.Add(Me.rbnAxisXCustom)
        Me.gbxAxisX.Controls.Add(Me.rbnAxisXAuto)
        Me.gbxAxisX.Location = New System.Drawing.Point(6, 6)
        Me.gbxAxisX.Name = "gbxAxisX"
        Me.gbxAxisX.Size = New System.Drawing.Size(245, 208)
        Me.gbxAxisX.TabIndex = 1
        Me.gbxAxisX.TabStop = False
        Me.gbxAxisX.Text = "Axis X "
        '
        'lblAxisXWeight
        '
        Me.lblAxisXWeight.AutoSize = True
        Me.lblAxisXWeight.Location = New System.Drawing.Point(18, 177)
        Me.lblAxisXWeight.Name = "lblAxisXWeight"
        Me.lblAxisXWeight.Size = New System.Drawing.Size(47, 13)
        Me.lblAxisXWeight.TabIndex = 7
        Me.lblAxisXWeight.Text = "Weight :"
        '
        'lblAxisXColor
        '
        Me.lblAxisXColor.AutoSize = True
        Me.lblAxisXColor.Location = New System.Drawing.Point(18, 140)
        Me.lblAxisXColor.Name = "lblAxisXColor"
        Me.lblAxisXColor.Size = New System.Drawing.Size(37, 13)
        Me.lblAxisXColor.TabIndex = 6
        Me.lblAxisXColor.Text = "Color :"
        '
        'lblAxisXStyle
        '
        Me.lblAxisXStyle.AutoSize = True
        Me.lblAxisXStyle.Location = New System.Drawing.Point(18, 103)
        Me.lblAxisXStyle.Name = "lblAxisXStyle"
        Me.lblAxisXStyle.Size = New System.Drawing.Size(36, 13)
        Me.lblAxisXStyle.TabIndex = 5
        Me.lblAxisXStyle.Text = "Style :"
        '
        'cbxAxisXWeight
        '
        Me.cbxAxisXWeight.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbxAxisXWeight.Location = New System.Drawing.Point(94, 174)
        Me.cbxAxisXWeight.Name = "cbxAxisXWeight"
        Me.cbxAxisXWeight.Size = New System.Drawing.Size(112, 21)
        Me.cbxAxisXWeight.TabIndex = 0
        Me.cbxAxisXWeight.Text = "Normal"
        '
        'cbxAxisXColor
        '
        Me.cbxAxisXColor.BackColor = System.Drawing.Color.Blue
        Me.cbxAxisXColor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbxAxisXColor.DropDownHeight = 1
        Me.cbxAxisXColor.IntegralHeight = False
        Me.cbxAxisXColor.Location = New System.Drawing.Point(94, 137)
        Me.cbxAxisXColor.Name = "cbxAxisXColor"
        Me.cbxAxisXColor.Size = New System.Drawing.Size(112, 21)
        Me.cbxAxisXColor.TabIndex = 4
        '
        'cbxAxisXStyle
        '
        Me.cbxAxisXStyle.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbxAxisXStyle.Location = New System.Drawing.Point(94, 100)
        Me.cbxAxisXStyle.Name = "cbxAxisXStyle"
        Me.cbxAxisXStyle.Size = New System.Drawing.Size(112, 21)
        Me.cbxAxisXStyle.TabIndex = 3
        Me.cbxAxisXStyle.Text = "Dot"
        '
        'rbnAxisXCustom
        '
        Me.rbnAxisXCustom.AutoSize = True
        Me.rbnAxisXCustom.Checked = True
        Me.rbnAxisXCustom.Location = New System.Drawing.Point(5, 55)
        Me.rbnAxisXCustom.Name = "rbnAxisXCustom"
        Me.rbnAxisXCustom.Size = New System.Drawing.Size(60, 17)
        Me.rbnAxisXCustom.TabIndex = 2
        Me.rbnAxisXCustom.TabStop = True
        Me.rbnAxisXCustom.Text = "Custom"
        Me.rbnAxisXCustom.UseVisualStyleBackColor = True
        '
        'rbnAxisXAuto
        '
        Me.rbnAxisXAuto.AutoSize = True
        Me.rbnAxisXAuto.Location = New System.Drawing.Point(6, 19)
        Me.rbnAxisXAuto.Name = "rbnAxisXAuto"
        Me.rbnAxisXAuto.Size = New System.Drawing.Size(72, 17)
        Me.rbnAxisXAuto.TabIndex = 0
        Me.rbnAxisXAuto.Text = "Automatic"
        Me.rbnAxisXAuto.UseVisualStyleBackColor = True
        '
        'TabText
        '
        Me.TabText.Controls.Add(Me.lblTextColor)
        Me.TabText.Controls.Add(Me.cbxTextColor)
        Me.TabText.Controls.Add(Me.Label3)
        Me.TabText.Controls.Add(Me.cbxTextSize)
        Me.TabText.Controls.Add(Me.Label2)
        Me.TabText.Controls.Add(Me.Label1)
        Me.TabText.Controls.Add(Me.cbxTextStyle)
        Me.TabText.Controls.Add(Me.cbxTextFont)
        Me.TabText.Controls.Add(Me.rtbText)
        Me.TabText.Location = New System.Drawing.Point(4, 22)
        Me.TabText.Name = "TabText"
        Me.TabText.Padding = New System.Windows.Forms.Padding(3)
        Me.TabText.Size = New System.Drawing.Size(506, 303)
        Me.TabText.TabIndex = 2
        Me.TabText.Text = "    Text    "
        Me.TabText.UseVisualStyleBackColor = True
        '
        'lblTextColor
        '
        Me.lblTextColor.AutoSize = True
        Me.lblTextColor.Location = New System.Drawing.Point(8, 57)
        Me.lblTextColor.Name = "lblTextColor"
        Me.lblTextColor.Size = New System.Drawing.Size(37, 13)
        Me.lblTextColor.TabIndex = 8
        Me.lblTextColor.Text = "Color :"
        '
        'cbxTextColor
        '
        Me.cbxTextColor.BackColor = System.Drawing.Color.Blue
        Me.cbxTextColor.DropDownHeight = 1
        Me.cbxTextColor.FormattingEnabled = True
        Me.cbxTextColor.IntegralHeight = False
        Me.cbxTextColor.ItemHeight = 13
        Me.cbxTextColor.Location = New System.Drawing.Point(53, 54)
        Me.cbxTextColor.Name = "cbxTextColor"
        Me.cbxTextColor.Size = New System.Drawing.Size(121, 21)
        Me.cbxTextColor.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(311, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Size :"
        '
        'cbxTextSize
        '
        Me.cbxTextSize.FormattingEnabled = True
        Me.cbxTextSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me.cbxTextSize.Location = New System.Drawing.Point(353, 15)
        Me.cbxTextSize.Name = "cbxTextSize"
        Me.cbxTextSize.Size = New System.Drawing.Size(63, 21)
        Me.cbxTextSize.TabIndex = 5
        Me.cbxTextSize.Text = "10"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(185, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Style :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Font :"
        '
        'cbxTextStyle
        '
        Me.cbxTextStyle.FormattingEnabled = True
        Me.cbxTextStyle.Items.AddRange(New Object() {"Regular", "Italic", "Bold", "Strikeout", "Underline"})
        Me.cbxTextStyle.Location = New System.Drawing.Point(225, 15)
        Me.cbxTextStyle.Name = "cbxTextStyle"
        Me.cbxTextStyle.Size = New System.Drawing.Size(63, 21)
        Me.cbxTextStyle.TabIndex = 2
        Me.cbxTextStyle.Text = "Bold"
        '
        'cbxTextFont
        '
        Me.cbxTextFont.FormattingEnabled = True
        Me.cbxTextFont.Location = New System.Drawing.Point(53, 15)
        Me.cbxTextFont.Name = "cbxTextFont"
        Me.cbxTextFont.Size = New System.Drawing.Size(121, 21)
        Me.cbxTextFont.TabIndex = 1
        '
        'rtbText
        '
        Me.rtbText.ForeColor = System.Drawing.Color.Blue
        Me.rtbText.Location = New System.Drawing.Point(6, 81)
        Me.rtbText.Name = "rtbText"
        Me.rtbText.Size = New System.Drawing.Size(494, 216)
        Me.rtbText.TabIndex = 0
        Me.rtbText.Text = "TEXT HERE"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(354, 339)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(444, 339)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'FormatData
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(520, 369)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.TabFormatData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormatData"
        Me.Text = "Drawing Spectra"
        Me.TabFormatData.ResumeLayout(False)
        Me.TabLine.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbxCoordinate.ResumeLayout(False)
        Me.gbxCoordinate.PerformLayout()
        Me.gbxLine.ResumeLayout(False)
        Me.gbxLine.PerformLayout()
        Me.TabAxis.ResumeLayout(False)
        Me.gbxAxisY.ResumeLayout(False)
        Me.gbxAxisY.PerformLayout()
        Me.gbxAxisX.ResumeLayout(False)
        Me.gbxAxisX.PerformLayout()
        Me.TabText.ResumeLayout(False)
        Me.TabText.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxLineWeight As System.Windows.Forms.ComboBox
    Friend WithEvents TabFormatData As System.Windows.Forms.TabControl
    Friend WithEvents TabLine As System.Windows.Forms.TabPage
    Friend WithEvents TabAxis As System.Windows.Forms.TabPage
    Friend WithEvents gbxLine As System.Windows.Forms.GroupBox
    Friend WithEvents cbxLineColor As System.Windows.Forms.ComboBox
    Friend WithEvents cbxLineStyle As System.Windows.Forms.ComboBox
    Friend WithEvents rbnLineCustom As System.Windows.Forms.RadioButton
    Friend WithEvents rbnLineAuto As System.Windows.Forms.RadioButton
    Friend WithEvents gbxCoordinate As System.Windows.Forms.GroupBox
    Friend WithEvents lblLineBackground As System.Windows.Forms.Label
    Friend WithEvents cbxAreaBackground As System.Windows.Forms.ComboBox
    Friend WithEvents lblLineWeight As System.Windows.Forms.Label
    Friend WithEvents lblLineColor As System.Windows.Forms.Label
    Friend WithEvents lblLineStyle As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents gbxAxisY As System.Windows.Forms.GroupBox
    Friend WithEvents lblAxisYWeight As System.Windows.Forms.Label
    Friend WithEvents lblAxisYColor As System.Windows.Forms.Label
    Friend WithEvents lblAxisYStyle As System.Windows.Forms.Label
    Friend WithEvents cbxAxisYWeight As System.Windows.Forms.ComboBox
    Friend WithEvents cbxAxisYColor As System.Windows.Forms.ComboBox
    Friend WithEvents cbxAxisYStyle As System.Windows.Forms.ComboBox
    Friend WithEvents rbnAxisYCustom As System.Windows.Forms.RadioButton
    Friend WithEvents rbnAxisYAuto As System.Windows.Forms.RadioButton
    Friend WithEvents gbxAxisX As System.Windows.Forms.GroupBox
    Friend WithEvents lblAxisXWeight As System.Windows.Forms.Label
    Friend WithEvents lblAxisXColor As System.Windows.Forms.Label
    Friend WithEvents lblAxisXStyle As System.Windows.Forms.Label
    Friend WithEvents cbxAxisXWeight As System.Windows.Forms.ComboBox
    Friend WithEvents cbxAxisXColor As System.Windows.Forms.ComboBox
    Friend WithEvents cbxAxisXStyle As System.Windows.Forms.ComboBox
    Friend WithEvents rbnAxisXCustom As System.Windows.Forms.RadioButton
    Friend WithEvents rbnAxisXAuto As System.Windows.Forms.RadioButton
    Friend WithEvents TabText As System.Windows.Forms.TabPage
    Friend WithEvents rtbText As System.Windows.Forms.RichTextBox
    Friend WithEvents cbxTextFont As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbxTextSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbxTextStyle As System.Windows.Forms.ComboBox
    Friend WithEvents lblTextColor As System.Windows.Forms.Label
    Friend WithEvents cbxTextColor As System.Windows.Forms.ComboBox
    Friend WithEvents gbxLineSample As System.Windows.Forms.GroupBox
    Friend WithEvents gbxAxisXSample As System.Windows.Forms.GroupBox
    Friend WithEvents gbxAxisYSample As System.Windows.Forms.GroupBox
    Friend WithEvents lblCoordinateForeground As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCoordinateForecolor As System.Windows.Forms.Label
    Friend WithEvents cbxCoordinateForecolor As System.Windows.Forms.ComboBox
    Friend WithEvents cbxCoordinateStyle As System.Windows.Forms.ComboBox
    Friend WithEvents rbnCoordinateCustom As System.Windows.Forms.RadioButton
    Friend WithEvents rbnCoordinateAuto As System.Windows.Forms.RadioButton
End Class
