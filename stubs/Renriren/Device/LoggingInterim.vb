' Interim stand-ins (logging helper) for shared device members the logging pages need, until the branch
' that owns the comms link provides them: the link's activity feedback (MBComms, TxRxState).
Namespace Renriren.Device
    Public Enum TxRxState
        None
        Idle = None
        Busy
        RX_Logs
    End Enum

    ''' <summary>The comms link's activity indicator: a long job pins it to one state.</summary>
    Partial Public Class ModbusComms
        Public Property FeedbackLock As TxRxState
        Public Sub LockFeedback(state As TxRxState)
            FeedbackLock = state
        End Sub
    End Class
End Namespace
