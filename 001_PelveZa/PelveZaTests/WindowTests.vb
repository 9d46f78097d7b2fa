Imports System.Reflection
Imports PelveZa

''' <summary>The borderless window's own buttons, the tray, the exit and the buy button.</summary>
Public Class WindowTests
    ''' <summary>
    ''' A window of its own, shown in its normal size first; the window manager the tests run with
    ''' (openbox under Xvfb) applies the states.
    ''' </summary>
    <Fact>
    Public Sub Control_boxes_maximise_minimise_and_close_the_window()
        Dim form = Run(Function()
                           Dim window As New Form1() With {.ConnStringSQLite = "Data Source = " & DatabasePath, .WindowState = FormWindowState.Normal}
                           window.Show()
                           Return window
                       End Function)
        Assert.True(WaitFor(Function() form.Width < Screen.PrimaryScreen.WorkingArea.Width, 10))

        Run(Sub() ClickOn(form.Guna2ControlBox3))
        Assert.True(WaitFor(Function() form.Bounds.Size = Screen.PrimaryScreen.WorkingArea.Size, 10), "not maximised")
        Run(Sub() ClickOn(form.Guna2ControlBox2))
        Assert.True(WaitFor(Function() form.WindowState = FormWindowState.Minimized, 10), "not minimised")
        Run(Sub() ClickOn(form.Guna2ControlBox1))
        Assert.True(Run(Function() form.IsDisposed))
    End Sub

    <Fact>
    Public Sub Minimise_to_tray_hides_the_window_and_a_double_click_on_the_icon_brings_it_back()
        Dim form = MainForm()
        Run(Sub()
                form.btnMinimiseToTray.PerformClick()
                Assert.False(form.Visible)
                Assert.True(form.NotifyIcon1.Visible)
                Dim balloon = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.GetType().Name = "BalloonWindow")
                Assert.Equal("Kliknij dwukrotnie ikonę by go przywrócić na pełny ekran", balloon.Text)

                GetType(NotifyIcon).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).
                    Invoke(form.NotifyIcon1, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
                Assert.True(form.Visible)
                Assert.False(form.NotifyIcon1.Visible)
            End Sub)
        Assert.True(WaitFor(Function() form.Bounds.Size = Screen.PrimaryScreen.WorkingArea.Size, 10), "not maximised")
    End Sub

    <Fact>
    Public Sub Exit_button_ends_the_program()
        Dim form = MainForm()
        Post(Sub() form.btnExit.PerformClick())
        Assert.True(LoopEnded)
        Assert.True(form.IsDisposed)
    End Sub

    ''' <summary>
    ''' Mono 6.8 here looks up xdg-open for an address but does not start it: Process.Start throws
    ''' "Cannot find the specified file" from the button's handler, which does not catch it.
    ''' </summary>
    <Fact>
    Public Sub Buy_hands_the_shop_address_to_Process_Start()
        Dim form = MainForm()
        Run(Sub() form.btnKonfiguracja.PerformClick())
        Dim invocation = Assert.Throws(Of TargetInvocationException)(Sub() Run(Sub() form.Konfiguracja1.btnBuy.PerformClick()))
        Dim thrown = Assert.IsType(Of ComponentModel.Win32Exception)(invocation.InnerException)
        Assert.Contains("System.Diagnostics.Process.Start", thrown.StackTrace)
        Assert.Contains("Konfiguracja.btnBuy_Click", thrown.StackTrace)
    End Sub
End Class
