<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.frmGroupBox1 = New System.Windows.Forms.GroupBox
        Me.backButton = New System.Windows.Forms.Button
        Me.NextButton = New System.Windows.Forms.Button
        Me.canButton = New System.Windows.Forms.Button
        Me.Process1 = New System.Diagnostics.Process
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.frmGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmGroupBox1
        '
        Me.frmGroupBox1.Controls.Add(Me.backButton)
        Me.frmGroupBox1.Controls.Add(Me.NextButton)
        Me.frmGroupBox1.Controls.Add(Me.canButton)
        Me.frmGroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        resources.ApplyResources(Me.frmGroupBox1, "frmGroupBox1")
        Me.frmGroupBox1.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.frmGroupBox1.Name = "frmGroupBox1"
        Me.frmGroupBox1.TabStop = False
        '
        'backButton
        '
        resources.ApplyResources(Me.backButton, "backButton")
        Me.backButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.backButton.Name = "backButton"
        Me.backButton.UseVisualStyleBackColor = True
        '
        'NextButton
        '
        resources.ApplyResources(Me.NextButton, "NextButton")
        Me.NextButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NextButton.Name = "NextButton"
        Me.NextButton.UseVisualStyleBackColor = True
        '
        'canButton
        '
        resources.ApplyResources(Me.canButton, "canButton")
        Me.canButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.canButton.Name = "canButton"
        Me.canButton.UseVisualStyleBackColor = True
        '
        'Process1
        '
        Me.Process1.EnableRaisingEvents = True
        Me.Process1.StartInfo.CreateNoWindow = True
        Me.Process1.StartInfo.Domain = ""
        Me.Process1.StartInfo.LoadUserProfile = False
        Me.Process1.StartInfo.Password = Nothing
        Me.Process1.StartInfo.StandardErrorEncoding = Nothing
        Me.Process1.StartInfo.StandardOutputEncoding = Nothing
        Me.Process1.StartInfo.UserName = ""
        Me.Process1.SynchronizingObject = Me
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.frmGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Form1"
        Me.frmGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmGroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents backButton As System.Windows.Forms.Button
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents canButton As System.Windows.Forms.Button
    Friend WithEvents Process1 As System.Diagnostics.Process
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
