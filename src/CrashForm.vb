''' <summary>
''' Each time the form paints, it scatters 50,000 random short line bursts in black and silver, with
''' a lime dot at each burst's center, then shows a message box announcing a system crash. No state
''' is kept between paints, so every repaint draws a fresh random pattern and shows the message
''' again.
''' </summary>
Public Class CrashForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub frmCrash_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Dim intLoop As Integer
        ' Rnd() returns a value in [0,1), so Int(Rnd() * Width + 1) gives 1 to Width; for a width
        ' of 300 that is 1 to 300.
        Dim intCntrX As Integer = Int(Rnd() * Me.Width + 1)
        Dim intCntrY As Integer = Int(Rnd() * Me.Height + 1)
        Dim g As Graphics = e.Graphics
        Dim pen1 As New Pen(Color.Black, 1)
        Dim pen2 As New Pen(Color.Silver, 1)
        Dim pen3 As New Pen(Color.White, 1)
        Dim pen4 As New Pen(Color.Lime, 1)

        'DO LOOP to draw random short line patterns
        Do
            intLoop = intLoop + 1

            'makes the center change
            intCntrX = Int(Rnd() * Me.Width + 1)
            intCntrY = Int(Rnd() * Me.Height + 1)

            g.DrawLine(pen1, intCntrX, intCntrY, intCntrX + Int(Rnd() * 15 + 1), intCntrY + Int(Rnd() * 9 + 1))
            g.DrawLine(pen2, intCntrX, intCntrY, intCntrX + Int(Rnd() * 15 + 1), intCntrY + Int(Rnd() * 9 + 1))
            g.DrawLine(pen1, intCntrX, intCntrY, intCntrX - Int(Rnd() * 15 + 1), intCntrY - Int(Rnd() * 9 + 1))
            g.DrawLine(pen1, intCntrX, intCntrY, intCntrX - Int(Rnd() * 15 + 1), intCntrY + Int(Rnd() * 9 + 1))
            ' Int(Rnd() * 9 - 1) ranges from -1 to 7, so this line can tilt slightly upward,
            ' unlike the +1 offsets (1 to 9).
            g.DrawLine(pen1, intCntrX, intCntrY, intCntrX + Int(Rnd() * 15 + 1), intCntrY + Int(Rnd() * 9 - 1))
            g.DrawLine(pen1, intCntrX, intCntrY, intCntrX - Int(Rnd() * 15 + 1), intCntrY + Int(Rnd() * 9 + 1))
            g.DrawLine(pen1, intCntrX, intCntrY, intCntrX + Int(Rnd() * 15 + 1), intCntrY + Int(Rnd() * 9 - 1))
            g.DrawLine(pen4, intCntrX, intCntrY, intCntrX + 1, intCntrY + 1)

            'until 50000 is reached
        Loop Until intLoop = 50000

        pen1.Dispose()
        pen2.Dispose()
        pen3.Dispose()
        pen4.Dispose()

        MessageBox.Show("The System Crashed, your computer is unharmed, however the program needs to be closed to repair itself. Your output has been saved in a file called 'CrashCollection.txt'.", "System Crash", MessageBoxButtons.OK)
    End Sub

End Class
