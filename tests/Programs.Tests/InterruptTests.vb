Public Class InterruptTests

    Private Shared Function Count(port As String) As Integer
        Return CInt(Device.Read(port))
    End Function

    ' Both ports' counts after a wait, once any callback under way has ended.
    Private Shared Function Settled() As String
        Threading.Thread.Sleep(300)
        Return Device.Read("Port8AAA") & "/" & Device.Read("Port8004")
    End Function

    <Fact>
    Sub CallbackCountsRiseWhileRegisteredAndEnabled()
        Device.Write()
        Using form As New Global.Interrupt.Form1()
            Device.Open(form)
            Dim click = Sub(name As String) Device.Find(Of Button)(form, name).PerformClick()
            click("button1")
            click("button3")
            Assert.Equal(6, Count("Port8004"))
            Threading.Thread.Sleep(500)
            Assert.InRange(Count("Port8AAA"), 1, 126)
            Assert.InRange(Count("Port8004"), 2, 126)

            click("button4")
            Dim stopped = Settled()
            Assert.Equal(stopped, Settled())

            click("button3")
            Threading.Thread.Sleep(300)
            Assert.NotEqual(stopped, Device.Read("Port8AAA") & "/" & Device.Read("Port8004"))
            click("button2")
            stopped = Settled()
            Assert.Equal(stopped, Settled())
        End Using
    End Sub

End Class
