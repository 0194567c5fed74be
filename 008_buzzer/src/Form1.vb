' Drives the device buzzer from three buttons through PACNET.Sys.Buzzer: one plays a rising series
' of tones, one plays a single long tone, and one calls StopBuzzer. Each beep is preceded by a
' SetBuzzerFreqDuty call. The first two handlers show any exception in a message box.
Imports System
Imports System.Threading


Public Class Form1

	Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
		Try
			' Play different frequency buz
			PACNET.Sys.Buzzer.SetBuzzerFreqDuty(200, 50)
			PACNET.Sys.Buzzer.BuzzerBeep(1, 100)
			' Thread.Sleep blocks the UI thread. Eight tones from 200 to 1600 in steps of 200 keep
			' the form unresponsive for 8 × 300 = 2400 ms of sleep, plus the beep calls.
			Thread.Sleep(300)
			PACNET.Sys.Buzzer.SetBuzzerFreqDuty(400, 50)
			PACNET.Sys.Buzzer.BuzzerBeep(1, 100)
			Thread.Sleep(300)
			PACNET.Sys.Buzzer.SetBuzzerFreqDuty(600, 50)
			PACNET.Sys.Buzzer.BuzzerBeep(1, 100)
			Thread.Sleep(300)
			PACNET.Sys.Buzzer.SetBuzzerFreqDuty(800, 50)
			PACNET.Sys.Buzzer.BuzzerBeep(1, 100)
			Thread.Sleep(300)
			PACNET.Sys.Buzzer.SetBuzzerFreqDuty(1000, 50)
			PACNET.Sys.Buzzer.BuzzerBeep(1, 100)
			Thread.Sleep(300)
			PACNET.Sys.Buzzer.SetBuzzerFreqDuty(1200, 50)
			PACNET.Sys.Buzzer.BuzzerBeep(1, 100)
			Thread.Sleep(300)
			PACNET.Sys.Buzzer.SetBuzzerFreqDuty(1400, 50)
			PACNET.Sys.Buzzer.BuzzerBeep(1, 100)
			Thread.Sleep(300)
			PACNET.Sys.Buzzer.SetBuzzerFreqDuty(1600, 50)
			PACNET.Sys.Buzzer.BuzzerBeep(1, 100)
			Thread.Sleep(300)
		Catch ex As Exception
			MessageBox.Show(ex.Message & "." & vbLf & "Please use the demo program with PACSDK.dll.")
		End Try
	End Sub

	Private Sub button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button2.Click
		Try
			PACNET.Sys.Buzzer.SetBuzzerFreqDuty(200, 50)
			' Uses the first tone's settings but passes 3000 instead of 100 to BuzzerBeep.
			PACNET.Sys.Buzzer.BuzzerBeep(1, 3000)
		Catch ex As Exception
			MessageBox.Show(ex.Message & "." & vbLf & "Please use the demo program with PACSDK.dll.")
		End Try
	End Sub

	Private Sub button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button3.Click
		' Stop the buzzer beeping
		PACNET.Sys.Buzzer.StopBuzzer()
	End Sub
End Class
