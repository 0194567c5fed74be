''' <summary>
''' Clicks the form's three buttons in turn and checks the buzzer frequency, duty and beep values
''' that the form last wrote to the device file.
''' </summary>
Public Class BuzzerTests

    <Fact>
    Sub EachButtonLeavesWhatItLastToldTheBuzzer()
        ' Passing no lines leaves the device file empty, so any value read here comes only from
        ' the clicks.
        Device.Write()
        Using form As New buzzer.Form1()
            Device.Open(form)
            ' Each call to told rereads the file. For example, after button1 it builds "1600 Hz,
            ' duty 50, 1x100".
            Dim told = Function() Device.Read("BuzzerFrequency") & " Hz, duty " & Device.Read("BuzzerDuty") & ", " & Device.Read("BuzzerBeep")
            Device.Find(Of Button)(form, "button1").PerformClick()
            Assert.Equal("1600 Hz, duty 50, 1x100", told())
            Device.Find(Of Button)(form, "button2").PerformClick()
            Assert.Equal("200 Hz, duty 50, 1x3000", told())
            Device.Find(Of Button)(form, "button3").PerformClick()
            ' After button3, frequency and duty stay as button2 left them; only the beep changes
            ' to stopped.
            Assert.Equal("200 Hz, duty 50, stopped", told())
        End Using
    End Sub

End Class
