<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucProgress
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
        Me.prgLabel2 = New System.Windows.Forms.Label()
        Me.prgLabel1 = New System.Windows.Forms.Label()
        Me.prgLabel3 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.prgButton1 = New System.Windows.Forms.Button()
        Me.prgTextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox1.Controls.Add(Me.prgLabel2)
        Me.GroupBox1.Controls.Add(Me.prgLabel1)
        Me.GroupBox1.Location = New System.Drawing.Point(-5, -9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(519, 81)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'prgLabel2
        '
        Me.prgLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prgLabel2.Location = New System.Drawing.Point(26, 39)
        Me.prgLabel2.Name = "prgLabel2"
        Me.prgLabel2.Size = New System.Drawing.Size(455, 39)
        Me.prgLabel2.TabIndex = 2
        '
        'prgLabel1
        '
        Me.prgLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prgLabel1.Location = New System.Drawing.Point(8, 16)
        Me.prgLabel1.Name = "prgLabel1"
        Me.prgLabel1.Size = New System.Drawing.Size(490, 23)
        Me.prgLabel1.TabIndex = 1
        '
        'prgLabel3
        '
        Me.prgLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prgLabel3.Location = New System.Drawing.Point(21, 90)
        Me.prgLabel3.Name = "prgLabel3"
        Me.prgLabel3.Size = New System.Drawing.Size(460, 23)
        Me.prgLabel3.TabIndex = 1
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(21, 116)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(460, 23)
        Me.ProgressBar1.TabIndex = 2
        '
        'prgButton1
        '
        Me.prgButton1.Location = New System.Drawing.Point(21, 150)
        Me.prgButton1.Name = "prgButton1"
        Me.prgButton1.Size = New System.Drawing.Size(100, 23)
        Me.prgButton1.TabIndex = 3
        Me.prgButton1.UseVisualStyleBackColor = True
        '
        'prgTextBox1
        '
        Me.prgTextBox1.Location = New System.Drawing.Point(21, 150)
        Me.prgTextBox1.Multiline = True
        Me.prgTextBox1.Name = "prgTextBox1"
        Me.prgTextBox1.ReadOnly = True
        Me.prgTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.prgTextBox1.Size = New System.Drawing.Size(460, 150)
        Me.prgTextBox1.TabIndex = 4
        Me.prgTextBox1.Visible = False
        '
        'ucProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.prgTextBox1)
        Me.Controls.Add(Me.prgButton1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.prgLabel3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ucProgress"
        Me.Size = New System.Drawing.Size(503, 313)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents prgLabel2 As System.Windows.Forms.Label
    Friend WithEvents prgLabel1 As System.Windows.Forms.Label
    Friend WithEvents prgLabel3 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents prgButton1 As System.Windows.Forms.Button
    Friend WithEvents prgTextBox1 As System.Windows.Forms.TextBox
End Class
