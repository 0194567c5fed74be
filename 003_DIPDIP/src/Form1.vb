' Reads an eight-bit DIP switch value through Sys.GetDIPSwitch and shows it both as hexadecimal
' text and as a drawing of eight switches on panel1. The constructor places an "ON" label and
' eight numbered labels on the panel. The Paint handler draws the switches from the stored
' dipValue. The button handler and the Load handler refresh that value and force a repaint.
Imports PACNET

Public Class Form1

    Public Shared Sub Main()
        Application.Run(My.Forms.Form1)
    End Sub

    Const ORIGIN_X As Integer = 10
    Const ORIGIN_Y As Integer = 10
    Const GAP_SLOT As Integer = 30
    Const UNIT_SLOT As Integer = 30
    Const GAP_LABEL_SLOT As Integer = 5

    ''' <summary>
    ''' Holds the last value read. Bit 0 maps to switch 1 and bit 7 to switch 8, and higher bits are
    ''' never drawn.
    ''' </summary>
    Dim dipValue As Int32
    Dim numbers(7) As Label
    Dim [ON] As New Label


    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Dim onSize As New System.Drawing.Size(30, 15)

        With [ON]
            .Size = onSize
            .Location = New Point(40, 20)
            .Font = New Font(FontFamily.GenericMonospace, 12, FontStyle.Bold Or FontStyle.Regular)
            .Text = "ON"
            .ForeColor = Color.White
            .BackColor = Color.Red
            panel1.Controls.Add([ON])
        End With

        Dim indexNum As Integer
        For indexNum = 0 To 7
            numbers(indexNum) = New Label
            With numbers(indexNum)
                .Size = New Size(30, 15)
                ' The labels use the same 60-pixel pitch as the switch columns drawn in
                ' panel1_Paint, so index 3 sits at x = 40 + 180 = 220 under its switch.
                .Location = New Point(40 + 60 * indexNum, 105)
                .Font = New Font(FontFamily.GenericMonospace, 12, FontStyle.Bold Or FontStyle.Regular)
                .Text = (indexNum + 1).ToString()
                .ForeColor = Color.White
                .BackColor = Color.Red
                panel1.Controls.Add(numbers(indexNum))
            End With
        Next

    End Sub

    Private Sub panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

        'paint background color
        Dim backSolidBrush As Brush = New SolidBrush(Color.Red)
        Dim backWhiteBrush As Brush = New SolidBrush(Color.White)

        Dim blackPen As New Pen(Color.Black, 5)

        'draw back ground
        e.Graphics.FillRectangle(backSolidBrush, (ORIGIN_X), (ORIGIN_Y), 510, 120)

        'draw the dip switchs
        Dim indexDIP As Integer

        For indexDIP = 0 To 7
            e.Graphics.FillRectangle(backWhiteBrush, (40 + 60 * indexDIP), 40, 30, 60)
        Next


        Dim indexBin As Integer
        For indexBin = 0 To 7 Step 1
            ' A set bit outlines the upper half of the switch (y 40–70, next to the ON label), and
            ' a clear bit outlines the lower half. For example, dipValue &H05 outlines switches 1
            ' and 3 up and the rest down.
            If 1 = (Me.dipValue >> indexBin And 1) Then
                e.Graphics.DrawRectangle(blackPen, (40 + 60 * indexBin), 40, 30, 30)
            Else
                e.Graphics.DrawRectangle(blackPen, (40 + 60 * indexBin), 70, 30, 30)
            End If
        Next

        backSolidBrush.Dispose()
        backWhiteBrush.Dispose()
        blackPen.Dispose()

    End Sub

    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dipValue = Sys.GetDIPSwitch()
        ' A value of 5 shows as "5". Refresh makes panel1 redraw at once from the new dipValue.
        textBox1.Text = dipValue.ToString("X")
        panel1.Refresh()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Reuses the button's read path so the switches show the current state as soon as the form
        ' loads.
        Call button1_Click(sender, e)
    End Sub

End Class
