<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.button3 = New System.Windows.Forms.Button
		Me.button2 = New System.Windows.Forms.Button
		Me.button1 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'button3
		'
		Me.button3.Location = New System.Drawing.Point(8, 110)
		Me.button3.Name = "button3"
		Me.button3.Size = New System.Drawing.Size(281, 38)
		Me.button3.TabIndex = 8
		Me.button3.Text = "Stop play"
		'
		'button2
		'
		Me.button2.Location = New System.Drawing.Point(8, 66)
		Me.button2.Name = "button2"
		Me.button2.Size = New System.Drawing.Size(281, 38)
		Me.button2.TabIndex = 7
		Me.button2.Text = "Play continuous three seconds"
		'
		'button1
		'
		Me.button1.Location = New System.Drawing.Point(8, 22)
		Me.button1.Name = "button1"
		Me.button1.Size = New System.Drawing.Size(281, 38)
		Me.button1.TabIndex = 6
		Me.button1.Text = "Play different frequencies buzzer"
		'
		'Form1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.AutoScroll = True
		Me.ClientSize = New System.Drawing.Size(296, 170)
		Me.Controls.Add(Me.button3)
		Me.Controls.Add(Me.button2)
		Me.Controls.Add(Me.button1)
		Me.Name = "Form1"
		Me.Text = "VB buzzer demo"
		Me.ResumeLayout(False)

	End Sub
    Private WithEvents button3 As System.Windows.Forms.Button
    Private WithEvents button2 As System.Windows.Forms.Button
    Private WithEvents button1 As System.Windows.Forms.Button

End Class
