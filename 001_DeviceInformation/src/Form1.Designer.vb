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
        Me.label10 = New System.Windows.Forms.Label()
        Me.textBox1 = New System.Windows.Forms.TextBox()
        Me.tbBattery2Lev = New System.Windows.Forms.TextBox()
        Me.tbBattery1Lev = New System.Windows.Forms.TextBox()
        Me.tbBackplaneID = New System.Windows.Forms.TextBox()
        Me.tbLan2MacAddr = New System.Windows.Forms.TextBox()
        Me.tbLan1MacAddr = New System.Windows.Forms.TextBox()
        Me.tbSDKVer = New System.Windows.Forms.TextBox()
        Me.tbOSVer = New System.Windows.Forms.TextBox()
        Me.tbCPUVer = New System.Windows.Forms.TextBox()
        Me.label9 = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.tbSerialNum = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'label10
        '
        Me.label10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label10.Location = New System.Drawing.Point(15, 148)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(195, 20)
        Me.label10.Text = "CPU Type (XPAC only)"
        '
        'textBox1
        '
        Me.textBox1.Location = New System.Drawing.Point(216, 146)
        Me.textBox1.Name = "textBox1"
        Me.textBox1.Size = New System.Drawing.Size(167, 23)
        Me.textBox1.TabIndex = 55
        '
        'tbBattery2Lev
        '
        Me.tbBattery2Lev.Location = New System.Drawing.Point(216, 314)
        Me.tbBattery2Lev.Name = "tbBattery2Lev"
        Me.tbBattery2Lev.Size = New System.Drawing.Size(167, 23)
        Me.tbBattery2Lev.TabIndex = 54
        '
        'tbBattery1Lev
        '
        Me.tbBattery1Lev.Location = New System.Drawing.Point(216, 280)
        Me.tbBattery1Lev.Name = "tbBattery1Lev"
        Me.tbBattery1Lev.Size = New System.Drawing.Size(167, 23)
        Me.tbBattery1Lev.TabIndex = 53
        '
        'tbBackplaneID
        '
        Me.tbBackplaneID.Location = New System.Drawing.Point(216, 246)
        Me.tbBackplaneID.Name = "tbBackplaneID"
        Me.tbBackplaneID.Size = New System.Drawing.Size(167, 23)
        Me.tbBackplaneID.TabIndex = 52
        '
        'tbLan2MacAddr
        '
        Me.tbLan2MacAddr.Location = New System.Drawing.Point(216, 212)
        Me.tbLan2MacAddr.Name = "tbLan2MacAddr"
        Me.tbLan2MacAddr.Size = New System.Drawing.Size(167, 23)
        Me.tbLan2MacAddr.TabIndex = 51
        '
        'tbLan1MacAddr
        '
        Me.tbLan1MacAddr.Location = New System.Drawing.Point(216, 178)
        Me.tbLan1MacAddr.Name = "tbLan1MacAddr"
        Me.tbLan1MacAddr.Size = New System.Drawing.Size(167, 23)
        Me.tbLan1MacAddr.TabIndex = 50
        '
        'tbSDKVer
        '
        Me.tbSDKVer.Location = New System.Drawing.Point(216, 115)
        Me.tbSDKVer.Name = "tbSDKVer"
        Me.tbSDKVer.Size = New System.Drawing.Size(167, 23)
        Me.tbSDKVer.TabIndex = 49
        '
        'tbOSVer
        '
        Me.tbOSVer.Location = New System.Drawing.Point(216, 81)
        Me.tbOSVer.Name = "tbOSVer"
        Me.tbOSVer.Size = New System.Drawing.Size(167, 23)
        Me.tbOSVer.TabIndex = 48
        '
        'tbCPUVer
        '
        Me.tbCPUVer.Location = New System.Drawing.Point(216, 47)
        Me.tbCPUVer.Name = "tbCPUVer"
        Me.tbCPUVer.Size = New System.Drawing.Size(167, 23)
        Me.tbCPUVer.TabIndex = 47
        '
        'label9
        '
        Me.label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label9.Location = New System.Drawing.Point(15, 313)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(195, 20)
        Me.label9.Text = "Battery 2's Level "
        '
        'label8
        '
        Me.label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label8.Location = New System.Drawing.Point(15, 280)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(195, 20)
        Me.label8.Text = "Battery 1's Level "
        '
        'label7
        '
        Me.label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label7.Location = New System.Drawing.Point(15, 247)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(195, 20)
        Me.label7.Text = "Backplane ID "
        '
        'label6
        '
        Me.label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label6.Location = New System.Drawing.Point(15, 214)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(195, 20)
        Me.label6.Text = "LAN 2 MAC Address "
        '
        'label5
        '
        Me.label5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label5.Location = New System.Drawing.Point(15, 181)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(195, 20)
        Me.label5.Text = "LAN 1 MAC Address "
        '
        'label4
        '
        Me.label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label4.Location = New System.Drawing.Point(15, 115)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(195, 20)
        Me.label4.Text = "SDK Version "
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label3.Location = New System.Drawing.Point(15, 82)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(195, 20)
        Me.label3.Text = "OS Version "
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label2.Location = New System.Drawing.Point(15, 49)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(195, 20)
        Me.label2.Text = "CPU Version "
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label1.Location = New System.Drawing.Point(15, 16)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(195, 20)
        Me.label1.Text = "Serial Number "
        '
        'tbSerialNum
        '
        Me.tbSerialNum.Location = New System.Drawing.Point(216, 13)
        Me.tbSerialNum.Name = "tbSerialNum"
        Me.tbSerialNum.Size = New System.Drawing.Size(167, 23)
        Me.tbSerialNum.TabIndex = 45
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(401, 354)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.textBox1)
        Me.Controls.Add(Me.tbBattery2Lev)
        Me.Controls.Add(Me.tbBattery1Lev)
        Me.Controls.Add(Me.tbBackplaneID)
        Me.Controls.Add(Me.tbLan2MacAddr)
        Me.Controls.Add(Me.tbLan1MacAddr)
        Me.Controls.Add(Me.tbSDKVer)
        Me.Controls.Add(Me.tbOSVer)
        Me.Controls.Add(Me.tbCPUVer)
        Me.Controls.Add(Me.label9)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.tbSerialNum)
        Me.Name = "Form1"
        Me.Text = "DeviceInformation"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents textBox1 As System.Windows.Forms.TextBox
    Private WithEvents tbBattery2Lev As System.Windows.Forms.TextBox
    Private WithEvents tbBattery1Lev As System.Windows.Forms.TextBox
    Private WithEvents tbBackplaneID As System.Windows.Forms.TextBox
    Private WithEvents tbLan2MacAddr As System.Windows.Forms.TextBox
    Private WithEvents tbLan1MacAddr As System.Windows.Forms.TextBox
    Private WithEvents tbSDKVer As System.Windows.Forms.TextBox
    Private WithEvents tbOSVer As System.Windows.Forms.TextBox
    Private WithEvents tbCPUVer As System.Windows.Forms.TextBox
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents tbSerialNum As System.Windows.Forms.TextBox

End Class
