<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUpgradeToPro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUpgradeToPro))
        Me.AxPowerButton1 = New AxPOWERBUTTONLib.AxPowerButton()
        Me.AxPowerButton2 = New AxPOWERBUTTONLib.AxPowerButton()
        Me.AxPowerButton3 = New AxPOWERBUTTONLib.AxPowerButton()
        CType(Me.AxPowerButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxPowerButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxPowerButton3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxPowerButton1
        '
        Me.AxPowerButton1.Location = New System.Drawing.Point(12, 455)
        Me.AxPowerButton1.Name = "AxPowerButton1"
        Me.AxPowerButton1.OcxState = CType(resources.GetObject("AxPowerButton1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxPowerButton1.Size = New System.Drawing.Size(129, 33)
        Me.AxPowerButton1.TabIndex = 0
        '
        'AxPowerButton2
        '
        Me.AxPowerButton2.Location = New System.Drawing.Point(420, 455)
        Me.AxPowerButton2.Name = "AxPowerButton2"
        Me.AxPowerButton2.OcxState = CType(resources.GetObject("AxPowerButton2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxPowerButton2.Size = New System.Drawing.Size(105, 33)
        Me.AxPowerButton2.TabIndex = 1
        '
        'AxPowerButton3
        '
        Me.AxPowerButton3.Location = New System.Drawing.Point(670, 12)
        Me.AxPowerButton3.Name = "AxPowerButton3"
        Me.AxPowerButton3.OcxState = CType(resources.GetObject("AxPowerButton3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxPowerButton3.Size = New System.Drawing.Size(21, 21)
        Me.AxPowerButton3.TabIndex = 2
        '
        'FrmUpgradeToPro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(702, 500)
        Me.Controls.Add(Me.AxPowerButton3)
        Me.Controls.Add(Me.AxPowerButton2)
        Me.Controls.Add(Me.AxPowerButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmUpgradeToPro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmUpgradeToPro"
        CType(Me.AxPowerButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxPowerButton2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxPowerButton3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

	Friend WithEvents AxPowerButton1 As AxPOWERBUTTONLib.AxPowerButton
	Friend WithEvents AxPowerButton2 As AxPOWERBUTTONLib.AxPowerButton
	Friend WithEvents AxPowerButton3 As AxPOWERBUTTONLib.AxPowerButton
End Class
