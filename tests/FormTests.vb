''' <summary>
''' Checks the crash preview program three ways. Run as its own process, it must still be up after
''' five seconds. Each click on the main form's button must open one more maximized CrashForm.
''' Painting a CrashForm must draw black, silver and lime pixels and raise exactly one modal "System
''' Crash" box, which ClosingCrashMessages dismisses.
''' </summary>
Public Class FormTests

    <Fact>
    Public Sub StartKeepsTheMainWindowUp()
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CrashPreview.exe")
        Using program = Process.Start("mono", """" & exe & """")
            Dim ended = program.WaitForExit(5000)
            ' Killing before asserting means a failing run leaves no process behind; ended is True
            ' only if the program quit within 5000 ms.
            If Not ended Then program.Kill()
            Assert.False(ended)
        End Using
    End Sub

    <Fact>
    Public Sub EachClickOpensAnotherMaximizedCrashForm()
        Using main As New MainForm
            main.Show()
            Dim button As Button = main.Controls("btnClick")
            button.PerformClick()
            button.PerformClick()
            Dim crashForms = Application.OpenForms.OfType(Of CrashForm)().ToList()
            ' Forms are closed before the asserts so a failed check leaves no windows open.
            crashForms.ForEach(Sub(frm) frm.Close())
            Assert.Equal(2, crashForms.Count)
            Assert.All(crashForms, Sub(frm) Assert.Equal(FormWindowState.Maximized, frm.WindowState))
        End Using
    End Sub

    <Fact>
    Public Sub PaintDrawsTheLinesThenShowsTheCrashMessage()
        Using crash As New CrashForm, picture As New Bitmap(crash.Width, crash.Height)
            ' Painting shows the modal message, so this call only returns once the timer closes
            ' it.
            Dim messages = ClosingCrashMessages(Sub() crash.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size)))
            Assert.Equal(1, messages)
            Dim colours As New HashSet(Of Integer)
            For x = 0 To picture.Width - 1
                For y = 0 To picture.Height - 1
                    colours.Add(picture.GetPixel(x, y).ToArgb())
                Next
            Next
            Assert.Contains(Color.Black.ToArgb(), colours)
            Assert.Contains(Color.Silver.ToArgb(), colours)
            Assert.Contains(Color.Lime.ToArgb(), colours)
        End Using
    End Sub

    ' Runs the action while a timer closes each "System Crash" message box, which is modal; returns how many it closed.
    Private Shared Function ClosingCrashMessages(action As Action) As Integer
        Dim closed As Integer
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        ' ToList takes a snapshot because closing a form changes
                                        ' Application.OpenForms during the loop.
                                        For Each frm In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Text = "System Crash").ToList()
                                            frm.Close()
                                            closed += 1
                                        Next
                                    End Sub
            closer.Start()
            action()
        End Using
        Return closed
    End Function

End Class
