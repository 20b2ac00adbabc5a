Option Explicit On
Option Strict On
Imports System.Threading

Namespace RenteVan
''' <summary>
''' Form with a label and a cancel button that can count down a wait and close itself.
''' </summary>
Public Class PopupMessage

    Protected m_WaitFor As Double
    Protected m_Cancelled As Boolean
    Protected Finished As DateTime
    Protected CountdownTiming_Thread As Thread
    Protected m_ShowCountdown As Boolean

    ''' <summary>
    ''' Shapes for Control.Invoke, since a worker thread must not touch lblMessage or close the form
    ''' directly.
    ''' </summary>
    Delegate Sub TextCallback_Delegate(ByVal [text] As String)
    Delegate Function Cancelled_Delegate() As Boolean
    Delegate Function ShowCountdownTimer_Delegate() As Boolean
    Delegate Sub CloseWindow_Delegate()

End Class

End Namespace
