''' <summary>
''' Clicks the interrupt form's buttons and watches two device-file ports. Port8004 holds the
''' frequency, and Port8AAA holds a count that the callbacks raise. Counts sampled 300 ms apart must
''' rise after button1 and button3, and must stay still after button4 and after button3 followed by
''' button2.
''' </summary>
Public Class InterruptTests

    ' The count in Port8AAA after a wait in which callbacks may run.
    Private Shared Function CountAfter(milliseconds As Integer) As Integer
        Threading.Thread.Sleep(milliseconds)
        ' CInt throws if Port8AAA is missing, because Read then returns "".
        Return CInt(Device.Read("Port8AAA"))
    End Function

    <Fact>
    Sub CallbackCountsRiseOnlyWhileRegisteredAndEnabled()
        Device.Write()
        Using form As New Global.Interrupt.Form1()
            Device.Open(form)
            Dim click = Sub(name As String) Device.Find(Of Button)(form, name).PerformClick()
            click("button1")
            click("button3")
            Assert.Equal("6", Device.Read("Port8004"))
            ' The second sample must be strictly greater than the first, for example 12 and then
            ' 20.
            Dim before = CountAfter(300)
            Assert.True(CountAfter(300) > before, "the count rises while enabled")
            ' The callbacks keep the frequency that Enable set.
            Assert.Equal("6", Device.Read("Port8004"))

            click("button4")
            before = CountAfter(300)
            ' Equal samples mean no callback raised the count during the second wait.
            Assert.Equal(before, CountAfter(300))

            click("button3")
            click("button2")
            before = CountAfter(300)
            Assert.Equal(before, CountAfter(300))
        End Using
    End Sub

End Class
