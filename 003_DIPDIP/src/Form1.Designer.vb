Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private panel1 As System.Windows.Forms.Panel
    Private button1 As System.Windows.Forms.Button
    Private textBox1 As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.panel1 = New System.Windows.Forms.Panel
        Me.button1 = New System.Windows.Forms.Button
        Me.textBox1 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'panel1
        '
        Me.panel1.Location = New System.Drawing.Point(3, 3)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(528, 137)
        AddHandler Me.panel1.Paint, AddressOf Me.panel1_Paint
        '
        'button1
        '
        Me.button1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.button1.Location = New System.Drawing.Point(241, 146)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(290, 48)
        Me.button1.TabIndex = 1
        Me.button1.Text = "Get DIP Switch Value in Hex Format"
        AddHandler Me.button1.Click, AddressOf Me.button1_Click
        '
        'textBox1
        '
        Me.textBox1.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular)
        Me.textBox1.Location = New System.Drawing.Point(6, 146)
        Me.textBox1.Name = "textBox1"
        Me.textBox1.Size = New System.Drawing.Size(229, 45)
        Me.textBox1.TabIndex = 2
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(536, 203)
        Me.Controls.Add(Me.textBox1)
        Me.Controls.Add(Me.button1)
        Me.Controls.Add(Me.panel1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular)
        Me.Name = "Form1"
        Me.Text = "DIP Demo"
        AddHandler Me.Load, AddressOf Me.Form1_Load
        Me.ResumeLayout(False)

    End Sub

End Class
