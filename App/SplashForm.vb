''' <summary>
''' Shows a message with a rate button whose caption counts down as the timer ticks, then enables
''' the button with a plain caption; the visit handler closes the form and opens a review page,
''' logging any launch failure.
''' </summary>
Public Class SplashForm

#Region "Variables"

    ''' <summary>
    ''' Countdown shared by the constructor and tick handler; starting at 3, captions read 3, 2, 1,
    ''' then plain "Rate Now".
    ''' </summary>
    Private Ticker As Integer = 3
    Private components As System.ComponentModel.IContainer = Nothing

#End Region

#Region "Constructor"

    Public Sub New(ByVal mesg As String)
        InitializeComponent()
        butrate.Text = "Rate Now (" & Ticker & ")"
        lblmsg.Text = mesg
        timer.Start()
    End Sub

#End Region

    Private Sub butvisit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closing first means a failed launch is only logged and never keeps the form open.
        Me.Close()
        Try
            System.Diagnostics.Process.Start("https://addons.mozilla.org/firefox/3389/reviews/")
        Catch ex As Exception
            ErrorLogger.CustomErrorHandler(ex)
        End Try
    End Sub

    Private Sub butclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub InternalTicker(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Stops at 1 so zero is never shown.
        If (Ticker > 1) Then
            Ticker = (Ticker - 1)
            butrate.Text = "Rate Now (" & Ticker & ")"
        Else
            butrate.Enabled = True
            butrate.Text = "Rate Now"
        End If
    End Sub

End Class

#Region "Delegates"

Friend Delegate Function ResultFactory() As CommandTarget

#End Region
