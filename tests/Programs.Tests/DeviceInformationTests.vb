''' <summary>
''' Opens the device information form with a fixed set of device-file values and checks that each
''' text box shows its value. It also checks that the CPU type code is shown as a name: 1 as LX800,
''' 2 as ATOM, and 3 as Unknow.
''' </summary>
Public Class DeviceInformationTests

    ''' <summary>
    ''' Writes every key the form shows before the form is created, so Load finds them when
    ''' Device.Open shows it. Only CPUType differs between calls. The caller disposes of the
    ''' returned form with Using.
    ''' </summary>
    Private Shared Function Opened(cpuType As String) As Form
        Device.Write("SerialNumber=SN-42", "CPUVersion=1.2", "OSVersion=2.3", "SDKVersion=3.4", "CPUType=" & cpuType,
                     "MAC1=00:0D:E0:00:00:01", "MAC2=00:0D:E0:00:00:02", "BackplaneID=5", "Battery1=1", "Battery2=0")
        Dim form As New DeviceInformation.Form1()
        Device.Open(form)
        Return form
    End Function

    <Fact>
    Sub OpeningShowsTheDevicesValues()
        Using form = Opened("2")
            Dim shown = Function(name As String) Device.Find(Of TextBox)(form, name).Text
            Assert.Equal("SN-42", shown("tbSerialNum"))
            Assert.Equal("1.2", shown("tbCPUVer"))
            Assert.Equal("2.3", shown("tbOSVer"))
            Assert.Equal("3.4", shown("tbSDKVer"))
            ' CPUType 2 is shown as the name ATOM, not as the number.
            Assert.Equal("ATOM", shown("textBox1"))
            Assert.Equal("00:0D:E0:00:00:01", shown("tbLan1MacAddr"))
            Assert.Equal("00:0D:E0:00:00:02", shown("tbLan2MacAddr"))
            Assert.Equal("5", shown("tbBackplaneID"))
            ' Battery levels are shown exactly as written, here 1 and 0.
            Assert.Equal("1", shown("tbBattery1Lev"))
            Assert.Equal("0", shown("tbBattery2Lev"))
        End Using
    End Sub

    <Fact>
    Sub CpuTypeOneIsLX800AndAnyOtherUnknow()
        Using form = Opened("1")
            Assert.Equal("LX800", Device.Find(Of TextBox)(form, "textBox1").Text)
        End Using
        ' Code 3 gives Unknow, spelled exactly as the form writes it.
        Using form = Opened("3")
            Assert.Equal("Unknow", Device.Find(Of TextBox)(form, "textBox1").Text)
        End Using
    End Sub

End Class
