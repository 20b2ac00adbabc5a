' Shows a message in a form and closes it after a set number of seconds, or sooner if the cancel
' button is clicked. When the form is first shown, it fixes a deadline and starts a background
' thread that polls about every 100 milliseconds. That thread reads the flags, updates the label
' and closes the form, always through Invoke so the form is only touched on its UI thread.
Option Explicit On
Option Strict On
Imports System.Threading

Namespace RenteVan
Public Class PopupMessage

    Protected m_WaitFor As Double
    Protected m_Cancelled As Boolean
    Protected Finished As DateTime
    Protected CountdownTiming_Thread As Thread
    Protected m_ShowCountdown As Boolean
    Protected m_Message As String

    Delegate Sub TextCallback_Delegate(ByVal [text] As String)
    Delegate Function Cancelled_Delegate() As Boolean
    Delegate Function ShowCountdownTimer_Delegate() As Boolean
    Delegate Sub CloseWindow_Delegate()

    ''' <summary>
    ''' The form shows message for waitFor seconds, with the seconds left after it when
    ''' showCountdown is set, then closes itself.
    ''' </summary>
    Public Sub New(ByVal message As String, ByVal waitFor As Double, ByVal showCountdown As Boolean)
        InitializeComponent()
        m_Message = message
        m_WaitFor = waitFor
        m_ShowCountdown = showCountdown
        lblMessage.Text = message
    End Sub

    ''' <summary>
    ''' True when btnCancel ended the wait.
    ''' </summary>
    Public ReadOnly Property Cancelled As Boolean
        Get
            Return m_Cancelled
        End Get
    End Property

    Private Sub PopupMessage_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' The deadline is set before the thread starts because the loop tests it from the first
        ' pass; a waitFor of zero or less skips the loop, so the form closes at once.
        Finished = DateTime.Now.AddSeconds(m_WaitFor)
        CountdownTiming_Thread = New Thread(AddressOf CountdownTiming)
        CountdownTiming_Thread.IsBackground = True
        CountdownTiming_Thread.Start()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        m_Cancelled = True
    End Sub

    ''' <summary>
    ''' Runs on the worker thread until Finished or a cancel, and reaches the form only through
    ''' Invoke.
    ''' </summary>
    Private Sub CountdownTiming()
        While DateTime.Now < Finished
            If CBool(Invoke(New Cancelled_Delegate(AddressOf IsCancelled))) Then Exit While
            If CBool(Invoke(New ShowCountdownTimer_Delegate(AddressOf IsCountdownShown))) Then
                ' Ceiling rounds up part-seconds, so 2.3 seconds left shows as 3.
                Dim secondsLeft As Integer = CInt(Math.Ceiling((Finished - DateTime.Now).TotalSeconds))
                ' The count is appended to the stored message rather than to the label text, so
                ' numbers do not pile up.
                Invoke(New TextCallback_Delegate(AddressOf SetMessageText), m_Message & " " & secondsLeft.ToString())
            End If
            Thread.Sleep(100)
        End While
        ' Reached on both timeout and cancel; callers tell them apart through Cancelled.
        Invoke(New CloseWindow_Delegate(AddressOf Close))
    End Sub

    Private Function IsCancelled() As Boolean
        Return m_Cancelled
    End Function

    Private Function IsCountdownShown() As Boolean
        Return m_ShowCountdown
    End Function

    Private Sub SetMessageText(ByVal [text] As String)
        lblMessage.Text = [text]
    End Sub

End Class

End Namespace
