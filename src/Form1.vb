''' <summary>
''' Runs a splash sequence driven by two timers that hand off to each other. pb_ld fills
''' ProgressBar1 one step per tick and sets Label1's status text from the current value. Once the
''' bar is full, pb_ld starts log_ld, which shrinks PictureBox1 from the width set at load. When the
''' image is narrow enough, the form checks two fixed install paths and offers to open a download
''' page for each program that is missing, then shows Label2 and Button1. Button1 opens a local HTML
''' page and closes the form.
''' </summary>
Public Class Form1

    Dim chk1 As Object = "no"

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' This is the starting width that log_ld_Tick counts down from; the string is converted to
        ' an integer on assignment.
        PictureBox1.Width = "639" 'change move width
        pb_ld.Start()
    End Sub

    Private Sub pb_ld_Tick(sender As System.Object, e As System.EventArgs) Handles pb_ld.Tick
        ' Each tick stops the timer and restarts it only while there is more to do, so the
        ' sequence ends by simply not restarting.
        pb_ld.Stop()

        ' The string is compared as a number. The tick that takes the value from 99 to 100 still
        ' restarts the timer, so the Else branch and log_ld begin on the following tick.
        If ProgressBar1.Value < "100" Then
            ProgressBar1.Value += 1
            pb_ld.Start()
        Else
            ProgressBar1.Value = "100"
            log_ld.Start()
            pb_ld.Stop()
        End If

        ' Thresholds are checked from highest down, so the first match wins. For example, 53
        ' passes "> 52" and shows the movie text. Values of 20 or below leave Label1 unchanged.
        If ProgressBar1.Value = "100" Then
            ProgressBar1.Hide()
            Label1.Text = "Welcome to Animals Classification ! Checkout your PC plugins to get the best view..."
        ElseIf ProgressBar1.Value > "90" Then
            Label1.Text = "Complete..."
        ElseIf ProgressBar1.Value > "85" Then
            Label1.Text = "Almost Done..."
        ElseIf ProgressBar1.Value > "76" Then
            Label1.Text = "Mozilla Firefox Web Browser..."
        ElseIf ProgressBar1.Value > "70" Then
            Label1.Text = "Adobe Flash Player..."
        ElseIf ProgressBar1.Value > "56" Then
            Label1.Text = "Sinhala Tamil IME..."
        ElseIf ProgressBar1.Value > "54" Then
            Label1.Text = "Sound Card is activated..."
        ElseIf ProgressBar1.Value > "52" Then
            Label1.Text = "Movie files available..."
        ElseIf ProgressBar1.Value > "50" Then
            Label1.Text = "Checking about Game files..."
        ElseIf ProgressBar1.Value > "48" Then
            Label1.Text = "Setup CSS Documents..."
        ElseIf ProgressBar1.Value > "44" Then
            Label1.Text = "Setup Script Documents..."
        ElseIf ProgressBar1.Value > "42" Then
            Label1.Text = "Setup HTML Documents..."
        ElseIf ProgressBar1.Value > "40" Then
            Label1.Text = "Collecting Software Resources..."
        ElseIf ProgressBar1.Value > "35" Then
            Label1.Text = "Ready to Scan Software Resources..."
        ElseIf ProgressBar1.Value > "30" Then
            Label1.Text = "Getting Information..."
        ElseIf ProgressBar1.Value > "20" Then
            Label1.Text = "Checking your PC Plugins..."
        End If
    End Sub

    Private Sub log_ld_Tick(sender As System.Object, e As System.EventArgs) Handles log_ld.Tick
        log_ld.Stop()

        ' From 639 the width drops by 20 down to 459, then to 439. That is below 450, so it moves
        ' to the slower step of 8: 431, 423 … 391, 383. At 383 it reaches the install checks.
        If PictureBox1.Width > "450" Then
            PictureBox1.Width -= 20 'fast moving loop
            log_ld.Start()
        ElseIf PictureBox1.Width <= "390" Then
            ' Because the Then branch is empty, only a missing file prompts. Answering No skips
            ' the download.
            If My.Computer.FileSystem.FileExists("C:\Program Files\Mozilla Firefox\firefox.exe") Then
            Else
                If MsgBox("ඔබගේ පරිගණකයේ Mozilla Firefox මෘදුකාංගය ස්ථාපනය කර නොමැත. එය අන්තර්ජාලයෙන් ලබාගැනීමට ඔබට අවශ්‍ය ද?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Try
                        System.Diagnostics.Process.Start("https://drive.google.com/open?id=FIREFOX_FILE_ID")
                    Catch ex As Exception
                        MsgBox("https://drive.google.com/open?id=FIREFOX_FILE_ID" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
                    End Try
                End If
            End If

            If My.Computer.FileSystem.FileExists("C:\Program Files\SinhalaTamil IME\SinhalaTamil IME.exe") Then
            Else
                If MsgBox("ඔබගේ පරිගණකයේ SinhalaTamil IME මෘදුකාංගය ස්ථාපනය කර නොමැත. එය අන්තර්ජාලයෙන් ලබාගැනීමට ඔබට අවශ්‍ය ද?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Try
                        System.Diagnostics.Process.Start("https://drive.google.com/open?id=IME_FILE_ID")
                    Catch ex As Exception
                        MsgBox("https://drive.google.com/open?id=IME_FILE_ID" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
                    End Try
                End If
            End If

            ' Nothing restarts log_ld in this branch, so these checks and prompts run once.
            Label2.Visible = True
            Button1.Visible = True
        ElseIf PictureBox1.Width < "450" Then
            PictureBox1.Width -= 8
            log_ld.Start()
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Try
            ' If the page fails to open, the user is told why, and closing the main form still ends
            ' the application.
            Process.Start("data\indx.html")
        Catch ex As Exception
            ' Shows the relative path that was tried, followed by the exception text.
            MsgBox("data\indx.html" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try

        Me.Close()
    End Sub

End Class
