Imports PACNET

Public Class Form1
    ''' <summary>
    ''' Fields are read once, top to bottom, and never refreshed; if any library call throws, the
    ''' boxes after it stay empty.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Update the serial number textbox
        tbSerialNum.Text = PACNET.Sys.GetSerialNumber()

        ' Update the CPU version textbox
        tbCPUVer.Text = PACNET.Sys.GetCPUVersion()

        ' Update the OS version textbox
        tbOSVer.Text = PACNET.Sys.GetOSVersion()

        ' Update the SDK version textbox
        tbSDKVer.Text = PACNET.Sys.GetPacSDKVersion()

        Console.WriteLine(PACNET.Sys.CPUtype)
        ' CPUtype 2 shows ATOM and 1 shows LX800; any other value shows "Unknow". The label marks
        ' this field as XPAC only.
        If PACNET.Sys.CPUtype = 2 Then
            textBox1.Text = "ATOM"
        ElseIf PACNET.Sys.CPUtype = 1 Then
            textBox1.Text = "LX800"
        Else
            textBox1.Text = "Unknow"
        End If
        ' LAN number from 1 to 2
        tbLan1MacAddr.Text = PACNET.Sys.GetMacAddress(1)
        tbLan2MacAddr.Text = PACNET.Sys.GetMacAddress(2)
        
        ' Update backplane id
        tbBackplaneID.Text = PACNET.Sys.GetBackplaneID()

        ' Update battery 1 level
        tbBattery1Lev.Text = PACNET.Sys.GetBatteryLevel(1).ToString()

        ' Update battery 2 level
        tbBattery2Lev.Text = PACNET.Sys.GetBatteryLevel(2).ToString()

    End Sub

End Class
