''' <summary>
''' Shows a message on a coloured background, beeps when loaded and closes itself once the given
''' number of milliseconds has run out. A 100 ms timer counts the time down and, at zero or below,
''' clicks OK, so the timed close and a manual click end in the same Close call; 250 ms closes on
''' the third tick, at 300 ms. Messages over 20 characters use 14-point type.
''' </summary>
Public Class FlashMessage

    Private MillisecondsRemaining As Int32 = 1000

    Sub New(ByVal Message As String, ByVal MilliSeconds As Int32, ByVal BGColour As Color)

        InitializeComponent()
        labMessage.Text = Message
        Me.BackColor = BGColour
        labMessage.BackColor = BGColour
        MillisecondsRemaining = MilliSeconds
        If labMessage.Text.Length > 20 Then labMessage.Font = New Font(labMessage.Font.FontFamily, 14)
    End Sub

    Private Sub FlashMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Timer1.Interval = 100
            Timer1.Start()
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Beep)

        Catch ex As Exception
            Misc.ErrorMessage("FlashMessage - FlashMessage_Load", ex)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            MillisecondsRemaining -= Timer1.Interval
            If MillisecondsRemaining <= 0 Then
                btnOK.PerformClick()
            End If
        Catch ex As Exception
            Misc.ErrorMessage("FlashMessage - Timer1_Tick", ex)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
