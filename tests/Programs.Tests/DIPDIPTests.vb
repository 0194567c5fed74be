''' <summary>
''' Checks that the form shows the DIP switch value from the device file in hexadecimal and outlines
''' the switches whose bits are set, both when it opens and after button1 is clicked.
''' </summary>
Public Class DIPDIPTests

    ' Draws the panel as its Paint handler does and tells, for each switch, whether its upper half
    ' is outlined in black.
    Private Shared Function UpperHalvesOutlined(panel As Panel) As Boolean()
        Using picture As New Bitmap(panel.Width, panel.Height)
            panel.DrawToBitmap(picture, New Rectangle(0, 0, panel.Width, panel.Height))
            ' Samples one pixel per switch at x = 55 + 60n, y = 40. Switch 0 is at x 55 and switch
            ' 7 at x 475. The pixel must be exactly black.
            Return Enumerable.Range(0, 8).Select(Function(n) picture.GetPixel(55 + 60 * n, 40).ToArgb() = Color.Black.ToArgb()).ToArray()
        End Using
    End Function

    <Fact>
    Sub ShowsTheSwitchInHexAndDrawsItsBits()
        Device.Write("DIPSwitch=10")
        Using form As New DIP.DIP.Form1()
            Device.Open(form)
            Dim box = Device.Find(Of TextBox)(form, "textBox1")
            Dim panel = Device.Find(Of Panel)(form, "panel1")
            Assert.Equal("A", box.Text)
            ' 10 is binary 00001010, or hex A. Bits 1 and 3 are set, and index n of the array is
            ' bit n.
            Assert.Equal({False, True, False, True, False, False, False, False}, UpperHalvesOutlined(panel))

            ' The file is rewritten before the click, so the click sees 129.
            Device.Write("DIPSwitch=129")
            Device.Find(Of Button)(form, "button1").PerformClick()
            Assert.Equal("81", box.Text)
            ' 129 is hex 81, so only bits 0 and 7 are set.
            Assert.Equal({True, False, False, False, False, False, False, True}, UpperHalvesOutlined(panel))
        End Using
    End Sub

End Class
