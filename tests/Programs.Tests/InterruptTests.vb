Public Class InterruptTests

    ' Both ports' counts, Port8AAA and Port8004, after a wait in which callbacks may run.
    Private Shared Function CountsAfter(milliseconds As Integer) As Integer()
        Threading.Thread.Sleep(milliseconds)
        Return {CInt(Device.Read("Port8AAA")), CInt(Device.Read("Port8004"))}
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
            Dim before = CountsAfter(300), after = CountsAfter(300)
            Assert.True(after(0) > before(0) AndAlso after(1) > before(1), "the counts rise while enabled")

            click("button4")
            before = CountsAfter(300)
            Assert.Equal(before, CountsAfter(300))

            click("button3")
            click("button2")
            before = CountsAfter(300)
            Assert.Equal(before, CountsAfter(300))
        End Using
    End Sub

End Class
