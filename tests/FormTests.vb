' The jobs of Form1 and Form2, clicked through the real forms under Xvfb.
Public Class FormTests

    ''' <summary>
    ''' Polls the condition while processing window messages, so timer ticks and mouse events reach
    ''' the forms; after 10 seconds it returns silently, so the caller's assertion reports the
    ''' failure.
    ''' </summary>
    Private Shared Sub Pump(ByVal done As Func(Of Boolean))
        Dim deadline = Now.AddSeconds(10)
        Do Until done() OrElse Now > deadline
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    <Fact>
    Public Sub StartOpensForm1AndExitEndsTheProgram()
        ' The program's entry point runs on its own STA thread, as Windows Forms requires, and the
        ' test thread finds its form through Application.OpenForms.
        Dim main As New Thread(Sub() Global.WindowsApplication1.My.MyApplication.Main(New String() {}))
        main.SetApartmentState(ApartmentState.STA)
        main.Start()
        Pump(Function() Application.OpenForms.OfType(Of Form1)().Any())
        Dim form = Application.OpenForms.OfType(Of Form1)().Single()
        ' The form belongs to the other thread, so its controls are read and clicked through
        ' Invoke.
        Assert.Equal("Click a button", form.Invoke(Function() form.Label1.Text))
        form.Invoke(Sub() form.Button4.PerformClick())
        ' Button4 must end the message loop, which lets Main return and the thread finish within
        ' 20 seconds.
        Assert.True(main.Join(20000))
    End Sub

    <Fact>
    Public Sub StartTimeShowsTheClockAtEveryTick()
        ' In a zone where it is now the afternoon, which a 12-hour clock shows as the morning.
        Dim zone = Environment.GetEnvironmentVariable("TZ")
        ' Etc/GMT signs are inverted, so this sets local hour 15: at UTC hour 10, (10-15+36) Mod
        ' 24 - 12 = -5, giving Etc/GMT-5, which is UTC+5.
        Environment.SetEnvironmentVariable("TZ", "Etc/GMT" & ((Date.UtcNow.Hour - 15 + 36) Mod 24 - 12).ToString("+0;-0"))
        ' Without clearing the cache, the local zone would keep its old value despite the new TZ.
        TimeZoneInfo.ClearCachedData()
        Try
            Using form As New Form1
                form.Show()
                Dim before = Now
                form.Button1.PerformClick()
                Pump(Function() form.Label1.Text <> "Click a button")
                Dim shown = form.Label1.Text
                ' The clock may cross a second during the click, so the label may match the time
                ' taken before it or after it.
                Assert.Contains(shown, {Format(before, "yyyy-MM-dd HH:mm:ss"), Format(Now, "yyyy-MM-dd HH:mm:ss")})
                Pump(Function() form.Label1.Text <> shown)
                Assert.NotEqual(shown, form.Label1.Text)
            End Using
        Finally
            ' Restores TZ even when an assertion fails, so later tests see the usual zone.
            Environment.SetEnvironmentVariable("TZ", zone)
            TimeZoneInfo.ClearCachedData()
        End Try
    End Sub

    <Fact>
    Public Sub StopTimeStopsTheClock()
        Using form As New Form1
            form.Show()
            form.Button1.PerformClick()
            Pump(Function() form.Label1.Text <> "Click a button")
            form.Button2.PerformClick()
            Dim later = Now.AddSeconds(1.5)
            ' A running timer would tick at least once in these 1.5 seconds of pumping.
            Pump(Function() Now > later)
            Assert.Equal("Click a button", form.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpenNewWindowOpensAnotherForm2EachClick()
        Using form As New Form1
            form.Show()
            ' Form2 windows left by other tests are excluded, so only these two clicks count.
            Dim already = Application.OpenForms.OfType(Of Form2)().ToList()
            form.Button3.PerformClick()
            form.Button3.PerformClick()
            Dim opened = Application.OpenForms.OfType(Of Form2)().Except(already).ToList()
            Assert.Equal(2, opened.Count)
            Assert.All(opened, Sub(window) Assert.True(window.Visible))
            opened.ForEach(Sub(window) window.Close())
        End Using
    End Sub

    <Fact>
    Public Sub Form2AsksWhileTheMouseIsOnItsButtonAndCloses()
        Using form As New Form1
            form.Show()
            form.Button3.PerformClick()
            Dim window = Application.OpenForms.OfType(Of Form2)().Last()
            Assert.Equal("Close this window", window.Button1.Text)
            MoveMouseOnto(window.Button1)
            ' Hovering only changes the text once the pointer event is pumped.
            Pump(Function() window.Button1.Text <> "Close this window")
            Assert.Equal("Are you sure you want to exit?", window.Button1.Text)
            MoveMouseOnto(form.Button2)
            Pump(Function() window.Button1.Text = "Close this window")
            Assert.Equal("Close this window", window.Button1.Text)
            window.Button1.PerformClick()
            Assert.True(window.IsDisposed)
            Assert.True(form.Visible)
        End Using
    End Sub

    ' A real pointer move through the X server, as a user's mouse makes it.
    Private Shared Sub MoveMouseOnto(ByVal target As Control)
        ' xdotool takes absolute screen coordinates, so the button's centre is converted from
        ' client coordinates; waiting for exit ensures the move is done before pumping.
        Dim middle = target.PointToScreen(New Point(target.Width \ 2, target.Height \ 2))
        Diagnostics.Process.Start("xdotool", "mousemove " & middle.X & " " & middle.Y).WaitForExit()
    End Sub

End Class
