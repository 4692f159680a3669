<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFinish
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
        Me.finLabel2 = New System.Windows.Forms.Label()
        Me.finLabel1 = New System.Windows.Forms.Label()
        Me.finLabel3 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox1.Controls.Add(Me.finLabel2)
        Me.GroupBox1.Controls.Add(Me.finLabel1)
        Me.GroupBox1.Location = New System.Drawing.Point(-5, -9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(519, 81)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'finLabel2
        '
        Me.finLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.finLabel2.Location = New System.Drawing.Point(26, 39)
        Me.finLabel2.Name = "finLabel2"
        Me.finLabel2.Size = New System.Drawing.Size(455, 39)
        Me.finLabel2.TabIndex = 2
        '
        'finLabel1
        '
        Me.finLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.finLabel1.Location = New System.Drawing.Point(8, 16)
        Me.finLabel1.Name = "finLabel1"
        Me.finLabel1.Size = New System.Drawing.Size(490, 23)
        Me.finLabel1.TabIndex = 1
        '
        'finLabel3
        '
        Me.finLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.finLabel3.Location = New System.Drawing.Point(21, 95)
        Me.finLabel3.Name = "finLabel3"
        Me.finLabel3.Size = New System.Drawing.Size(460, 40)
        Me.finLabel3.TabIndex = 1
        '
        'ucFinish
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.finLabel3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ucFinish"
        Me.Size = New System.Drawing.Size(503, 313)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents finLabel2 As System.Windows.Forms.Label
    Friend WithEvents finLabel1 As System.Windows.Forms.Label
    Friend WithEvents finLabel3 As System.Windows.Forms.Label
End Class
