Partial Class Text_Search
    Inherits DevComponents.DotNetBar.Balloon

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents BSearch_Text As System.Windows.Forms.Button
    Friend WithEvents chkMatchCase As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents SearchNext As System.Windows.Forms.Button
    Friend WithEvents txtSearchTerm As System.Windows.Forms.TextBox

    ' Clean up any resources being used.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Windows Form Designer generated code"

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Text_Search))
        Me.pictureBox1 = New System.Windows.Forms.PictureBox
        Me.label1 = New System.Windows.Forms.Label
        Me.BSearch_Text = New System.Windows.Forms.Button
        Me.txtSearchTerm = New System.Windows.Forms.TextBox
        Me.chkMatchCase = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.SearchNext = New System.Windows.Forms.Button
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.pictureBox1.Image = CType(resources.GetObject("pictureBox1.Image"), System.Drawing.Image)
        Me.pictureBox1.Location = New System.Drawing.Point(2, 20)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(66, 50)
        Me.pictureBox1.TabIndex = 7
        Me.pictureBox1.TabStop = False
        '
        'label1
        '
        Me.label1.BackColor = System.Drawing.Color.Transparent
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(72, 32)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(112, 16)
        Me.label1.TabIndex = 6
        Me.label1.Text = "Find what:"
        '
        'BSearch_Text
        '
        Me.BSearch_Text.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BSearch_Text.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BSearch_Text.Location = New System.Drawing.Point(232, 48)
        Me.BSearch_Text.Name = "BSearch_Text"
        Me.BSearch_Text.Size = New System.Drawing.Size(58, 21)
        Me.BSearch_Text.TabIndex = 5
        Me.BSearch_Text.Text = "&Find"
        '
        'txtSearchTerm
        '
        Me.txtSearchTerm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearchTerm.Location = New System.Drawing.Point(71, 48)
        Me.txtSearchTerm.Name = "txtSearchTerm"
        Me.txtSearchTerm.Size = New System.Drawing.Size(150, 20)
        Me.txtSearchTerm.TabIndex = 4
        '
        'chkMatchCase
        '
        Me.chkMatchCase.BackColor = System.Drawing.Color.Transparent
        Me.chkMatchCase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMatchCase.Location = New System.Drawing.Point(12, 76)
        Me.chkMatchCase.Name = "chkMatchCase"
        Me.chkMatchCase.Size = New System.Drawing.Size(103, 23)
        Me.chkMatchCase.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.chkMatchCase.TabIndex = 34
        Me.chkMatchCase.Text = "Match Case"
        '
        'SearchNext
        '
        Me.SearchNext.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.SearchNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SearchNext.Location = New System.Drawing.Point(212, 77)
        Me.SearchNext.Name = "SearchNext"
        Me.SearchNext.Size = New System.Drawing.Size(79, 22)
        Me.SearchNext.TabIndex = 35
        Me.SearchNext.Text = "&Find Next"
        '
        'Text_Search
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BackColor2 = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(305, 109)
        Me.Controls.Add(Me.SearchNext)
        Me.Controls.Add(Me.chkMatchCase)
        Me.Controls.Add(Me.pictureBox1)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.BSearch_Text)
        Me.Controls.Add(Me.txtSearchTerm)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.Location = New System.Drawing.Point(600, 400)
        Me.Name = "Text_Search"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Auto
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
