<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFeatures
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.feaLabel2 = New System.Windows.Forms.Label()
        Me.feaLabel1 = New System.Windows.Forms.Label()
        Me.feaLabel3 = New System.Windows.Forms.Label()
        Me.feaLabel4 = New System.Windows.Forms.Label()
        Me.feaLabel5 = New System.Windows.Forms.Label()
        Me.feaCheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox1.Controls.Add(Me.feaLabel2)
        Me.GroupBox1.Controls.Add(Me.feaLabel1)
        Me.GroupBox1.Location = New System.Drawing.Point(-5, -9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(519, 81)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'feaLabel2
        '
        Me.feaLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.feaLabel2.Location = New System.Drawing.Point(26, 39)
        Me.feaLabel2.Name = "feaLabel2"
        Me.feaLabel2.Size = New System.Drawing.Size(455, 39)
        Me.feaLabel2.TabIndex = 2
        Me.feaLabel2.Text = "Choose which features of FINAL FANTASY XI Ultimate Collection Seekers Edition you" & _
            " want to install. "
        '
        'feaLabel1
        '
        Me.feaLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.feaLabel1.Location = New System.Drawing.Point(8, 16)
        Me.feaLabel1.Name = "feaLabel1"
        Me.feaLabel1.Size = New System.Drawing.Size(182, 23)
        Me.feaLabel1.TabIndex = 1
        Me.feaLabel1.Text = "Choose Components"
        '
        'feaLabel3
        '
        Me.feaLabel3.BackColor = System.Drawing.SystemColors.Control
        Me.feaLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.feaLabel3.Location = New System.Drawing.Point(21, 75)
        Me.feaLabel3.Name = "feaLabel3"
        Me.feaLabel3.Size = New System.Drawing.Size(479, 53)
        Me.feaLabel3.TabIndex = 2
        Me.feaLabel3.Text = "Check the components you want to install and uncheck the components you don't want" & _
            " to install. Click Install to start the installation."
        '
        'feaLabel4
        '
        Me.feaLabel4.BackColor = System.Drawing.SystemColors.Control
        Me.feaLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.feaLabel4.Location = New System.Drawing.Point(21, 142)
        Me.feaLabel4.Name = "feaLabel4"
        Me.feaLabel4.Size = New System.Drawing.Size(173, 28)
        Me.feaLabel4.TabIndex = 4
        Me.feaLabel4.Text = "Select components to install:"
        '
        'feaLabel5
        '
        Me.feaLabel5.BackColor = System.Drawing.SystemColors.Control
        Me.feaLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.feaLabel5.Location = New System.Drawing.Point(21, 241)
        Me.feaLabel5.Name = "feaLabel5"
        Me.feaLabel5.Size = New System.Drawing.Size(164, 28)
        Me.feaLabel5.TabIndex = 5
        Me.feaLabel5.Text = "Space required: "
        Me.feaLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'feaCheckedListBox1
        '
        Me.feaCheckedListBox1.CheckOnClick = True
        Me.feaCheckedListBox1.FormattingEnabled = True
        Me.feaCheckedListBox1.Items.AddRange(New Object() {"DirectX 8.1", "PlayOnline Viewer", "FINAL FANTASY XI", "FINAL FANTASY XI: Rise of Zilart", "FINAL FANTASY XI: Chains of Promathia", "FINAL FANTASY XI: Treasures of Aht Urhgan", "FINAL FANTASY XI: Wings of the Goddess", "FINAL FANTASY XI: Seekers of Adoulin"})
        Me.feaCheckedListBox1.Location = New System.Drawing.Point(210, 142)
        Me.feaCheckedListBox1.Name = "feaCheckedListBox1"
        Me.feaCheckedListBox1.Size = New System.Drawing.Size(258, 154)
        Me.feaCheckedListBox1.TabIndex = 6
        Me.feaCheckedListBox1.ThreeDCheckBoxes = True
        '
        'ucFeatures
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.feaCheckedListBox1)
        Me.Controls.Add(Me.feaLabel5)
        Me.Controls.Add(Me.feaLabel4)
        Me.Controls.Add(Me.feaLabel3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ucFeatures"
        Me.Size = New System.Drawing.Size(503, 313)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents feaLabel2 As System.Windows.Forms.Label
    Friend WithEvents feaLabel1 As System.Windows.Forms.Label
    Friend WithEvents feaLabel3 As System.Windows.Forms.Label
    Friend WithEvents feaLabel4 As System.Windows.Forms.Label
    Friend WithEvents feaLabel5 As System.Windows.Forms.Label
    Friend WithEvents feaCheckedListBox1 As System.Windows.Forms.CheckedListBox
End Class
