''' <summary>
''' Plays one of five internet radio streams through a Windows Media Player object, with on-screen
''' buttons and a ten-step volume meter, and fetches the current song list for the chosen station.
''' Choosing a station in ComboBox1 stops playback, loads that station's stream and keeps its
''' address in TextBox1 so the play button can restart it. Label1 holds the volume level as text;
''' the up, down, mute and unmute handlers read it, change it in steps of 10 and keep the meter
''' images and player volume in step with it. PictureBox8 uses the same ComboBox1 index, the weekday
''' and the clock to pick a song list address, then fills ListBox1 from it.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Created once in Form1_Load; every other handler assumes it exists.
    ''' </summary>
    Dim Player As WMPLib.WindowsMediaPlayer
    ''' <summary>
    ''' Song list address picked by PictureBox8_Click for the current station and time.
    ''' </summary>
    Dim strURL As String
    ''' <summary>
    ''' Level in force just before mute, restored by PictureBox7_Click.
    ''' </summary>
    Dim savedVolume As Integer
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Player = New WMPLib.WindowsMediaPlayer
        ' The player starts at 80.
        Player.settings.volume = 80
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Each index stops the current stream before switching, so two stations never overlap.
        ' Indexes 0 and 1 enable the song list button; indexes 2 to 4 clear ListBox1 instead. An
        ' index above 4, or -1 when nothing is selected, changes nothing.
        If ComboBox1.SelectedIndex = 0 Then
            Player.controls.stop()
            Try
                Player.URL = "mms://bcr.media.hinet.net/RA000042"
                ' TextBox1 keeps the address so PictureBox4_Click can replay this station after a
                ' stop.
                TextBox1.Text = "mms://bcr.media.hinet.net/RA000042"
                Player.controls.play()
                Label6.Text = "音樂播放中，請稍等!!"
                ' PictureBox4 and PictureBox5 are play and stop images; only one is shown at a
                ' time.
                PictureBox4.Visible = False
                PictureBox5.Visible = True
                PictureBox8.Enabled = True

            Catch ex As Exception
                ' A failure in setting the address or starting playback leaves only this status
                ' text.
                Label6.Text = "音源有問題，請稍後再試!!"
            End Try
        ElseIf ComboBox1.SelectedIndex = 1 Then
            Player.controls.stop()
            Try
                Player.URL = "mms://bcr.media.hinet.net/RA000040"
                TextBox1.Text = "mms://bcr.media.hinet.net/RA000040"
                Player.controls.play()
                Label6.Text = "音樂播放中，請稍等!!"
                PictureBox4.Visible = False
                PictureBox5.Visible = True
                PictureBox8.Enabled = True

            Catch ex As Exception
                Label6.Text = "音源有問題，請稍後再試!!"
            End Try
        ElseIf ComboBox1.SelectedIndex = 2 Then
            Player.controls.stop()
            Try
                Player.URL = "mms://bcr.media.hinet.net/RA000044"
                TextBox1.Text = "mms://bcr.media.hinet.net/RA000044"
                ' The old song list is cleared so it is not shown against a different station.
                ListBox1.Items.Clear()

                Player.controls.play()
                Label6.Text = "音樂播放中，請稍等!!"
                PictureBox4.Visible = False
                PictureBox5.Visible = True

            Catch ex As Exception
                Label6.Text = "音源有問題，請稍後再試!!"
            End Try
        ElseIf ComboBox1.SelectedIndex = 3 Then
            Player.controls.stop()
            Try
                Player.URL = "mms://bcr.media.hinet.net/RA000043"
                TextBox1.Text = "mms://bcr.media.hinet.net/RA000043"
                ListBox1.Items.Clear()

                Player.controls.play()
                Label6.Text = "音樂播放中，請稍等!!"
                PictureBox4.Visible = False
                PictureBox5.Visible = True

            Catch ex As Exception
                Label6.Text = "音源有問題，請稍後再試!!"
            End Try
        ElseIf ComboBox1.SelectedIndex = 4 Then
            Player.controls.stop()
            Try
                Player.URL = "mms://bcr.media.hinet.net/RA000041"
                TextBox1.Text = "mms://bcr.media.hinet.net/RA000041"
                ListBox1.Items.Clear()

                Player.controls.play()
                Label6.Text = "音樂播放中，請稍等!!"
                PictureBox4.Visible = False
                PictureBox5.Visible = True

            Catch ex As Exception
                Label6.Text = "音源有問題，請稍後再試!!"
            End Try
        End If
    End Sub
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Up Then

        End If
        If e.KeyCode = Keys.Down Then

        End If
        If e.KeyCode = Keys.Left Then

        End If
        If e.KeyCode = Keys.Right Then

        End If
        If e.KeyCode = Keys.Enter Then

        End If

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Dim number As Integer
        ' Val reads the leading number of Label1.Text; it gives 0 for text that does not start
        ' with a number.
        number = Val(Label1.Text)

        ' At 100 no step is taken and only a status message is shown.
        If number = 100 Then
            Label6.Text = "聲音己達到最大聲"
        ElseIf number < 100 Then
            number = number + 10
            Label1.Text = CType(number, String)
            ' Each step hides the image for the old level and shows the one for the new level; for
            ' example 80 becomes 90, hiding PictureBox9 and showing PictureBox10. A level that is
            ' not a multiple of 10 matches no case, so the meter stays as it was.
            Select Case number
                Case 10
                    PictureBox19.Visible = False
                    PictureBox18.Visible = True
                Case 20
                    PictureBox18.Visible = False
                    PictureBox17.Visible = True
                Case 30
                    PictureBox17.Visible = False
                    PictureBox16.Visible = True
                Case 40
                    PictureBox16.Visible = False
                    PictureBox15.Visible = True
                Case 50
                    PictureBox15.Visible = False
                    PictureBox14.Visible = True
                Case 60
                    PictureBox14.Visible = False
                    PictureBox13.Visible = True
                Case 70
                    PictureBox13.Visible = False
                    PictureBox12.Visible = True
                Case 80
                    PictureBox12.Visible = False
                    PictureBox9.Visible = True
                Case 90
                    PictureBox9.Visible = False
                    PictureBox10.Visible = True
                Case 100
                    PictureBox10.Visible = False
                    PictureBox11.Visible = True
            End Select
            ' The player's volume is set only after a step, so it tracks Label1.
            Player.settings.volume = number
        End If
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Dim number1 As Integer
        number1 = Val(Label1.Text)

        ' At 0 no step is taken and only a status message is shown.
        If number1 = 0 Then
            Label6.Text = "聲音己達到最小聲"
        ElseIf number1 > 0 Then
            number1 = number1 - 10
            Label1.Text = CType(number1, String)
            ' Mirrors PictureBox2_Click in reverse; for example 30 becomes 20, hiding PictureBox16
            ' and showing PictureBox17.
            Select Case number1
                Case 0
                    PictureBox18.Visible = False
                    PictureBox19.Visible = True
                Case 10
                    PictureBox17.Visible = False
                    PictureBox18.Visible = True
                Case 20
                    PictureBox16.Visible = False
                    PictureBox17.Visible = True
                Case 30
                    PictureBox15.Visible = False
                    PictureBox16.Visible = True
                Case 40
                    PictureBox14.Visible = False
                    PictureBox15.Visible = True
                Case 50
                    PictureBox13.Visible = False
                    PictureBox14.Visible = True
                Case 60
                    PictureBox12.Visible = False
                    PictureBox13.Visible = True
                Case 70
                    PictureBox9.Visible = False
                    PictureBox12.Visible = True
                Case 80
                    PictureBox10.Visible = False
                    PictureBox9.Visible = True
                Case 90
                    PictureBox11.Visible = False
                    PictureBox10.Visible = True
            End Select
            Player.settings.volume = number1
        End If

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ' TextBox1 holds no stream URL until a channel has been chosen.
        If TextBox1.Text = "" Then
            Label6.Text = "您尚未選擇電台"
            Exit Sub
        End If
        ' The address is set again before play, so the stream restarts from the station.
        Player.URL = TextBox1.Text
        Player.controls.play()
        PictureBox4.Visible = False
        PictureBox5.Visible = True

    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        ' Stop only halts the stream; TextBox1 keeps the address for the next play.
        Player.controls.stop()
        PictureBox4.Visible = True
        PictureBox5.Visible = False
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        ' Label1 is set to "0", and the meter to 0's image, so that up and down after muting count
        ' from 0, not from the saved level.
        savedVolume = Val(Label1.Text)
        Player.settings.volume = 0
        Label1.Text = "0"
        ' The saved level's image is hidden and PictureBox19, the level 0 image, is shown.
        Meter(savedVolume).Visible = False
        PictureBox19.Visible = True
        ' PictureBox6 and PictureBox7 swap, so only one of mute and unmute can be clicked.
        PictureBox6.Visible = False
        PictureBox7.Visible = True

    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        Player.settings.volume = savedVolume
        ' Label1 may have been raised with the up button while muted, so the image for its current
        ' value is hidden rather than the one for 0.
        Meter(Val(Label1.Text)).Visible = False
        Label1.Text = CType(savedVolume, String)
        Meter(savedVolume).Visible = True
        PictureBox6.Visible = True
        PictureBox7.Visible = False

    End Sub
    ''' <summary>
    ''' The meter image for a volume level 0, 10, ..., 100, as PictureBox2_Click lays them out.
    ''' </summary>
    Private Function Meter(ByVal level As Integer) As PictureBox
        ' Integer division turns a level into an index; 70 \ 10 = 7 gives PictureBox12. Levels
        ' outside 0 to 100 fall outside the eleven entries and throw.
        Return New PictureBox() {PictureBox19, PictureBox18, PictureBox17, PictureBox16, PictureBox15, PictureBox14, PictureBox13, PictureBox12, PictureBox9, PictureBox10, PictureBox11}(level \ 10)
    End Function
    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        ' The "HH:mm:ss" format is zero-padded and uses a 24-hour clock, so comparing these
        ' strings as text orders them as times of day.
        Dim strtime As String = Date.Now.ToString("HH:mm:ss")
        ' The string is compared below with 1 and 5, so days 1 to 5 of DayOfWeek, Monday to
        ' Friday, take the weekday rule.
        Dim week As String = CType(Date.Now.DayOfWeek, String)

        ' Indexes 0 and 1 each have a fixed list. Indexes 2 to 4 use the shared list during set
        ' hours and their own regional list at other times.
        If ComboBox1.SelectedIndex = 0 Then
            strURL = "http://www.kiss.com.tw/RCS/TELTAVEL/BILBOARDU.ASC"
        ElseIf ComboBox1.SelectedIndex = 1 Then
            strURL = "http://www.kiss.com.tw/RCS/KISSNET/BILBOARDU.ASC"
        ElseIf ComboBox1.SelectedIndex = 2 Then
            If week >= 1 And week <= 5 Then

                ' On weekdays the shared list covers 07:00 to 12:00 and from 17:00 through
                ' midnight until 01:00. For example 18:30:00 takes the shared list, while 14:00:00
                ' takes the regional one.
                If (strtime >= "07:00:00" And strtime <= "12:00:00") Or (strtime >= "17:00:00" Or strtime < "01:00:00") Then
                    strURL = "http://www.kiss.com.tw/RCS/KISSNET/BILBOARDU.ASC"
                Else
                    strURL = "http://www.kiss.com.tw/RCS/TAINAN/BILBOARDU.ASC"
                End If
            Else
                ' At weekends the shared list covers 10:00 to 23:00; 23:30:00 takes the regional
                ' one.
                If (strtime >= "10:00:00" And strtime <= "23:00:00") Then
                    strURL = "http://www.kiss.com.tw/RCS/KISSNET/BILBOARDU.ASC"
                Else
                    strURL = "http://www.kiss.com.tw/RCS/TAINAN/BILBOARDU.ASC"
                End If
            End If
        ElseIf ComboBox1.SelectedIndex = 3 Then
            If week >= 1 And week <= 5 Then
                If (strtime >= "07:00:00" And strtime <= "12:00:00") Or (strtime >= "17:00:00" Or strtime < "01:00:00") Then
                    strURL = "http://www.kiss.com.tw/RCS/KISSNET/BILBOARDU.ASC"
                Else
                    strURL = "http://www.kiss.com.tw/RCS/NANTOU/BILBOARDU.ASC"
                End If
            Else
                If (strtime >= "10:00:00" And strtime <= "23:00:00") Then
                    strURL = "http://www.kiss.com.tw/RCS/KISSNET/BILBOARDU.ASC"
                Else
                    strURL = "http://www.kiss.com.tw/RCS/NANTOU/BILBOARDU.ASC"
                End If
            End If
        ElseIf ComboBox1.SelectedIndex = 4 Then
            If week >= 1 And week <= 5 Then
                If (strtime >= "07:00:00" And strtime <= "12:00:00") Or (strtime >= "17:00:00" Or strtime < "01:00:00") Then
                    strURL = "http://www.kiss.com.tw/RCS/KISSNET/BILBOARDU.ASC"
                Else
                    strURL = "http://www.kiss.com.tw/RCS/MIAOLI/BILBOARDU.ASC"
                End If
            Else
                If (strtime >= "10:00:00" And strtime <= "23:00:00") Then
                    strURL = "http://www.kiss.com.tw/RCS/KISSNET/BILBOARDU.ASC"
                Else
                    strURL = "http://www.kiss.com.tw/RCS/MIAOLI/BILBOARDU.ASC"
                End If
            End If
        End If
        ' The button stays disabled until the list has loaded or failed, so a second click cannot
        ' start another request.
        PictureBox8.Enabled = False
        Label6.Text = "歌曲名稱載入中，請稍後!!"
        Try
            ' If no index matched, strURL keeps its earlier value, or Nothing before the first
            ' load, in which case Create throws and the failure message is shown.
            Dim wReq As System.Net.HttpWebRequest = DirectCast(System.Net.WebRequest.Create(strURL), System.Net.HttpWebRequest)

            ' Using disposes the response even when reading fails partway.
            Using wResp As System.Net.HttpWebResponse = DirectCast(wReq.GetResponse(), System.Net.HttpWebResponse)

                Dim st As System.IO.StreamReader = New System.IO.StreamReader(wResp.GetResponseStream())
                ' The list is cleared only after a response arrives, so a failed request leaves
                ' the previous list in place.
                ListBox1.Items.Clear()
                Dim MyText As String
                ' EndOfStream reads on when what has arrived is used up, so every line, including
                ' one that arrives in a later read, is added.
                While Not st.EndOfStream
                    MyText = st.ReadLine()
                    ' The 22-space runs are replaced before the 17-space runs. In the other order,
                    ' a 22-space run would become "-  " plus five spaces.
                    MyText = Replace(MyText, "                      ", "-")
                    MyText = Replace(MyText, "                 ", "-  ")
                    ListBox1.Items.Add(MyText)
                End While
            End Using
            Label6.Text = "歌曲名稱載入完成!!"
        Catch ex As Exception
            ' Any network or read error lands here.
            Label6.Text = "歌曲名稱載入失敗，請稍後再試!!"
        End Try
        ' Runs after both success and failure, so the button always comes back.
        PictureBox8.Enabled = True

    End Sub

End Class
