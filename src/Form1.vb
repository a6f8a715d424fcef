''' <summary>
''' Measures the round-trip time to one of five regional hosts chosen in the combo box and shows it
''' in the list box. Clicking the button calls ping, which clears the list box and picks the host
''' address from the matching application setting. It then times a single ping with a stopwatch and
''' returns the elapsed time as text, which the click handler appends to the list box. Progress,
''' missing replies and errors are reported through message boxes instead.
''' </summary>
Public Class Form1
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Because ping clears the list box first, only the newest result remains. If ping returns
        ' Nothing, the concatenation treats it as empty text and the line ends after "In".
        ListBox1.Items.Add("Response From Server In " & ping(ComboBox1.Text))
    End Sub

    ''' <summary>
    ''' The branch is chosen from ComboBox1.Text, not from Server. Every path except a successful
    ''' ping ends without Return, so it yields Nothing.
    ''' </summary>
    Function ping(ByVal Server As String) As String
        Dim timer As New Stopwatch
        ListBox1.Items.Clear()
        If ComboBox1.Text = "Oceanic" Then
            MsgBox("Starting Test For Oceanic")
            Try
                ' The stopwatch starts only after the message box is dismissed, so only the ping
                ' call itself is timed.
                timer.Start()
                If My.Computer.Network.Ping(My.Settings.Oceanic) Then
                    timer.Stop()
                    ' TimeSpan.ToString gives hh:mm:ss plus seven fractional digits, so 42 ms
                    ' shows as 00:00:00.0420000.
                    Return timer.Elapsed.ToString
                End If
                MsgBox("No Response From Oceanic")
            Catch ex As Exception
                ' Errors raised by the ping call end up here: the message is shown and no time is
                ' returned.
                MsgBox(ex.Message)
            End Try

        ElseIf ComboBox1.Text = "America" Then
            MsgBox("Starting Test For America")
            Try
                timer.Start()
                If My.Computer.Network.Ping(My.Settings.America) Then
                    timer.Stop()
                    Return timer.Elapsed.ToString
                End If
                MsgBox("No Response From America")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        ElseIf ComboBox1.Text = "United Kingdom" Then
            MsgBox("Starting Test For United Kingdom")
            Try
                timer.Start()
                If My.Computer.Network.Ping(My.Settings.UnitedKingdom) Then
                    timer.Stop()
                    Return timer.Elapsed.ToString
                End If
                MsgBox("No Response From United Kingdom")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        ElseIf ComboBox1.Text = "Netherlands" Then
            MsgBox("Starting Test For Netherlands")
            Try
                timer.Start()
                If My.Computer.Network.Ping(My.Settings.Netherlands) Then
                    timer.Stop()
                    Return timer.Elapsed.ToString
                End If
                MsgBox("No Response From Netherlands")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        ElseIf ComboBox1.Text = "Asia" Then
            MsgBox("Starting Test For Asia")
            Try
                timer.Start()
                If My.Computer.Network.Ping(My.Settings.Asia) Then
                    timer.Stop()
                    Return timer.Elapsed.ToString
                End If
                MsgBox("No Response From Asia")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        Else
            ' This is reached for empty text or any text that does not exactly match one of the
            ' five labels.
            MsgBox("Please Please Select A Server")

        End If

    End Function
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.developer.example/")
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub
End Class
