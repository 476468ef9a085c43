<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Me.AxImageEnX1 = New AxImageEnXLibrary.AxImageEnX()
        CType(Me.AxImageEnX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxImageEnX1
        '
        Me.AxImageEnX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxImageEnX1.Location = New System.Drawing.Point(0, 0)
        Me.AxImageEnX1.Name = "AxImageEnX1"
        Me.AxImageEnX1.Size = New System.Drawing.Size(784, 561)
        Me.AxImageEnX1.TabIndex = 0
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.AxImageEnX1)
        Me.Name = "FrmMain"
        Me.Text = "PosRedEyeWiz"
        CType(Me.AxImageEnX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

	Friend WithEvents AxImageEnX1 As AxImageEnXLibrary.AxImageEnX
End Class
