<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucWelcome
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
        Me.welLabel2 = New System.Windows.Forms.Label()
        Me.welLabel1 = New System.Windows.Forms.Label()
        Me.welLabel4 = New System.Windows.Forms.Label()
        Me.welLabel5 = New System.Windows.Forms.Label()
        Me.sysinfoButton = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox1.Controls.Add(Me.welLabel2)
        Me.GroupBox1.Controls.Add(Me.welLabel1)
        Me.GroupBox1.Location = New System.Drawing.Point(-5, -9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(519, 81)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'welLabel2
        '
        Me.welLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.welLabel2.Location = New System.Drawing.Point(26, 39)
        Me.welLabel2.Name = "welLabel2"
        Me.welLabel2.Size = New System.Drawing.Size(455, 39)
        Me.welLabel2.TabIndex = 2
        '
        'welLabel1
        '
        Me.welLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.welLabel1.Location = New System.Drawing.Point(8, 16)
        Me.welLabel1.Name = "welLabel1"
        Me.welLabel1.Size = New System.Drawing.Size(490, 23)
        Me.welLabel1.TabIndex = 1
        '
        'welLabel4
        '
        Me.welLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.welLabel4.Location = New System.Drawing.Point(21, 95)
        Me.welLabel4.Name = "welLabel4"
        Me.welLabel4.Size = New System.Drawing.Size(460, 40)
        Me.welLabel4.TabIndex = 2
        '
        'welLabel5
        '
        Me.welLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.welLabel5.Location = New System.Drawing.Point(21, 145)
        Me.welLabel5.Name = "welLabel5"
        Me.welLabel5.Size = New System.Drawing.Size(460, 28)
        Me.welLabel5.TabIndex = 3
        '
        'sysinfoButton
        '
        Me.sysinfoButton.Location = New System.Drawing.Point(21, 260)
        Me.sysinfoButton.Name = "sysinfoButton"
        Me.sysinfoButton.Size = New System.Drawing.Size(150, 23)
        Me.sysinfoButton.TabIndex = 4
        Me.sysinfoButton.UseVisualStyleBackColor = True
        '
        'ucWelcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sysinfoButton)
        Me.Controls.Add(Me.welLabel5)
        Me.Controls.Add(Me.welLabel4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ucWelcome"
        Me.Size = New System.Drawing.Size(503, 313)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents welLabel2 As System.Windows.Forms.Label
    Friend WithEvents welLabel1 As System.Windows.Forms.Label
    Friend WithEvents welLabel4 As System.Windows.Forms.Label
    Friend WithEvents welLabel5 As System.Windows.Forms.Label
    Friend WithEvents sysinfoButton As System.Windows.Forms.Button
End Class
