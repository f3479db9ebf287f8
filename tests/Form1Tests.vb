''' <summary>
''' Tests Form1's startup sequence: the form is shown, its messages are pumped until a flag it sets
''' holds, and handlers added to its timers record values as the sequence runs. A helper timer
''' answers each modal box that opens and records the logo width at that moment. The tests can then
''' check which boxes appeared and when. Recording handlers and the answerer are attached before
''' Show so the earliest ticks and boxes are caught.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Label text right after Show, and also the status expected at every bar value up to the first
    ''' threshold.
    ''' </summary>
    Private Const FirstStatus As String = "Welcome to Animals Classification..."

    ' Pumps the form's messages, and so its timers, until the condition holds or the time-out passes.
    Private Shared Function PumpUntil(condition As Func(Of Boolean)) As Boolean
        Dim watch = Stopwatch.StartNew()
        Do Until condition()
            ' After 30 seconds it returns False, so the caller's Assert.True fails instead of the
            ' test hanging.
            If watch.Elapsed.TotalSeconds > 30 Then Return False
            ' The form's timers only tick while messages are processed on this thread, so without
            ' this the condition would never change.
            Application.DoEvents()
        Loop
        Return True
    End Function

    ' Presses the reply, or else OK, on each message box that opens, and notes the logo's width and the button.
    Private Shared Function AnswerBoxes(form As Form1, reply As String) As List(Of String)
        Dim answers As New List(Of String)
        ' A WinForms timer ticks on the UI thread, and a modal box runs its own message loop, so
        ' this keeps ticking while a box blocks the form's code.
        Dim answerer As New Timer With {.Interval = 50}
        AddHandler answerer.Tick,
            Sub()
                ' ToList takes a snapshot because clicking a button closes the box and changes
                ' OpenForms.
                For Each box In Application.OpenForms.OfType(Of Form).Where(Function(f) f.Modal).ToList()
                    For Each answer In box.Controls.OfType(Of Button).Where(Function(b) b.Text = reply OrElse b.Text = "OK").ToList()
                        ' Entries look like "383 No": the logo width when the button was pressed,
                        ' then the button text.
                        answers.Add(form.PictureBox1.Width & " " & answer.Text)
                        answer.PerformClick()
                    Next
                Next
            End Sub
        ' The timer stops with the form, so it does not keep ticking after Using disposes the
        ' form.
        AddHandler form.Disposed, Sub() answerer.Dispose()
        answerer.Start()
        ' The list is returned empty and fills as boxes are answered.
        Return answers
    End Function

    <Fact>
    Public Sub Start_ShowsBannerLogoAndFirstStatus()
        Using form As New Form1
            form.Show()
            Assert.NotNull(form.PictureBox2.Image)
            Assert.NotNull(form.PictureBox1.Image)
            ' 639 is the logo's starting width; the slide test expects 619 as its first width.
            Assert.Equal(639, form.PictureBox1.Width)
            Assert.Equal(FirstStatus, form.Label1.Text)
            Assert.True(form.pb_ld.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Loading_FillsBarThroughStatusBandsThenWelcomes()
        Using form As New Form1
            Dim seen As New Dictionary(Of Integer, String)
            ' Keyed by bar value, so a later tick at the same value overwrites the earlier text.
            AddHandler form.pb_ld.Tick, Sub() seen(form.ProgressBar1.Value) = form.Label1.Text
            form.Show()
            Assert.True(PumpUntil(Function() form.log_ld.Enabled))

            ' Each band starts one above its threshold; the value at a threshold keeps the band below.
            Dim thresholds = {20, 30, 35, 40, 42, 44, 48, 50, 52, 54, 56, 70, 76, 85, 90}
            ' texts(i) is the status from thresholds(i)+1 onward; at 20 the label still reads
            ' FirstStatus, and at 21 it reads "Checking your PC Plugins...".
            Dim texts = {"Checking your PC Plugins...", "Getting Information...", "Ready to Scan Software Resources...",
                "Collecting Software Resources...", "Setup HTML Documents...", "Setup Script Documents...",
                "Setup CSS Documents...", "Checking about Game files...", "Movie files available...",
                "Sound Card is activated...", "Sinhala Tamil IME...", "Adobe Flash Player...",
                "Mozilla Firefox Web Browser...", "Almost Done...", "Complete..."}
            Dim below = FirstStatus
            For i = 0 To thresholds.Length - 1
                Assert.Equal(below, seen(thresholds(i)))
                Assert.Equal(texts(i), seen(thresholds(i) + 1))
                below = texts(i)
            Next
            ' Bar value 99 still shows the last band, "Complete...".
            Assert.Equal(below, seen(99))
            Assert.Equal("Welcome to Animals Classification ! Checkout your PC plugins to get the best view...", seen(100))
            Assert.False(form.ProgressBar1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub LogoSlide_NarrowsLogoThenAsksForBothPlugins()
        Using form As New Form1
            Dim widths As New List(Of Integer)
            AddHandler form.log_ld.Tick, Sub() widths.Add(form.PictureBox1.Width)
            Dim answeredAt = AnswerBoxes(form, "No")
            form.Show()
            Assert.True(PumpUntil(Function() form.Button1.Visible))

            Dim expected As New List(Of Integer)
            ' Ten steps of 20, from 619 down to 439, then seven steps of 8, from 431 down to 383,
            ' then one more tick at 383.
            For width = 619 To 439 Step -20
                expected.Add(width)
            Next
            For width = 431 To 383 Step -8
                expected.Add(width)
            Next
            expected.Add(383)
            Assert.Equal(expected, widths)
            Assert.Equal({"383 No", "383 No"}, answeredAt)
            Assert.True(form.Label2.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub LogoSlide_TellsWhenADownloadCannotOpenAndGoesOn()
        Using form As New Form1
            Dim answers = AnswerBoxes(form, "Yes")
            form.Show()
            ' Mono runs no opener for a download, so each Yes is followed by an error box.
            Assert.True(PumpUntil(Function() form.Button1.Visible))
            ' Each Yes is followed by an OK, all at width 383.
            Assert.Equal({"383 Yes", "383 OK", "383 Yes", "383 OK"}, answers)
        End Using
    End Sub

    <Fact>
    Public Sub Enter_ClosesWindowBesideThePage()
        Using form As New Form1
            Dim answers = AnswerBoxes(form, "No")
            form.Show()
            Assert.True(PumpUntil(Function() form.Button1.Visible))
            form.Button1.PerformClick()
            ' Mono runs no opener for the page, so the user is told before the window closes.
            Assert.Equal({"383 No", "383 No", "383 OK"}, answers)
            Assert.True(form.IsDisposed)
            Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "indx.html")))
        End Using
    End Sub

End Class
