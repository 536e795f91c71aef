''' <summary>
''' Keeps the system awake by asking kernel32 for system-required and away-mode execution state on
''' each timer tick. PreventSleep starts the shared timer and AllowSleep stops it and resets the
''' state.
''' </summary>
Public Class SleepPreventer
    Private Declare Function SetThreadExecutionState Lib "kernel32" (ByVal esFlags As ExecutionState) As ExecutionState
    Private Shared WithEvents KeepAwakeTimer As New Timer
    Public Enum ExecutionState As UInt32
        ES_CONTINUOUS = &H80000000UI
        ES_DISPLAY_REQUIRED = &H2UI
        ES_SYSTEM_REQUIRED = &H1UI
        ES_USER_PRESENT = &H4UI
        ES_AWAYMODE_REQUIRED = &H40UI
    End Enum
    Public Shared Function AllowSleep() As ExecutionState
        KeepAwakeTimer.Stop()
        ' ES_CONTINUOUS alone clears the earlier system and away-mode requests. The previous state
        ' is returned.
        Return SetThreadExecutionState(ExecutionState.ES_CONTINUOUS)
    End Function
    Public Shared Sub PreventSleep()
        ' This is 50,000 ms, so the first request is made only at the first tick, about 50 seconds
        ' after the start.
        KeepAwakeTimer.Interval = 50000
        KeepAwakeTimer.Start()
    End Sub
    Private Shared Sub KeepAwakeTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles KeepAwakeTimer.Tick
        SetThreadExecutionState(ExecutionState.ES_CONTINUOUS Or ExecutionState.ES_AWAYMODE_REQUIRED Or ExecutionState.ES_SYSTEM_REQUIRED)
    End Sub
End Class
