Imports PACNET
Imports PACNET.Interrupt

Public Class Form1

    Public Shared Sub Main()
        Application.Run(My.Forms.Form1)
    End Sub

    ''' <summary>
    ''' Held in a field so the delegate stays reachable for the form's lifetime, not just during
    ''' button1_Click.
    ''' </summary>
    Private callback_proc7 As PAC_CALLBACK_FUNC

    Private c As Integer = 0

    Private Function demo_callback_proc7() As Integer
        ' Interlocked.Increment returns the new count, and Mod &H7F limits it to 0–126; starting
        ' from c = 0, the callbacks write 1, 2, 3 and so on.
        PACNET.Sys.outp(&H8AAA, System.Threading.Interlocked.Increment(c) Mod &H7F)
        ' Keeps the frequency that button3_Click writes to this port above zero.
        PACNET.Sys.outp(&H8004, &H6)
        Return 0
    End Function

    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
        'Wrap the function in a delegate.
        callback_proc7 = AddressOf demo_callback_proc7
        'Register the function as a callback for a particular slot.
        PACNET.Interrupt.RegisterSlotInterrupt(7, callback_proc7)
    End Sub

    Private Sub button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button2.Click

        'To disable the interrupt callback, call
        PACNET.Interrupt.UnregisterSlotInterrupt(7)
    End Sub

    Private Sub button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button3.Click
        'Note: before we enable the interrupt, be sure the speed is set to
        ' a frequency greater than zero! 
        PACNET.Interrupt.EnableSlotInterrupt(7, True)

        'Now that we've enabled it, we need to set the output frequency
        PACNET.Sys.outp(&H8004, &H6)

    End Sub

    Private Sub button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button4.Click
        'disabling the interrupt
        PACNET.Interrupt.EnableSlotInterrupt(7, False)
    End Sub
End Class
