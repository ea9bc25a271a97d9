<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	Friend WithEvents vcx As AxVIDEOCAPXLib.AxVideoCapX
	Friend WithEvents txtStatus As System.Windows.Forms.TextBox

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.vcx = New AxVIDEOCAPXLib.AxVideoCapX
		Me.txtStatus = New System.Windows.Forms.TextBox
		Me.SuspendLayout()
		'
		'vcx
		'
		Me.vcx.Location = New System.Drawing.Point(8, 8)
		Me.vcx.Name = "vcx"
		Me.vcx.Size = New System.Drawing.Size(320, 240)
		Me.vcx.TabIndex = 0
		'
		'txtStatus
		'
		Me.txtStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtStatus.Location = New System.Drawing.Point(8, 256)
		Me.txtStatus.Multiline = True
		Me.txtStatus.Name = "txtStatus"
		Me.txtStatus.ReadOnly = True
		Me.txtStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtStatus.Size = New System.Drawing.Size(320, 144)
		Me.txtStatus.TabIndex = 1
		'
		'Form2
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.ClientSize = New System.Drawing.Size(336, 408)
		Me.Controls.Add(Me.txtStatus)
		Me.Controls.Add(Me.vcx)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(10, 30)
		Me.MaximizeBox = False
		Me.Name = "Form2"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Motion Detection"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub

End Class
