Imports NLog
Imports NLog.Targets

''' <summary>
''' NLog target that keeps the events in memory until the log window drains them. The reader
''' locks Logs.SyncRoot and dequeues LogEventInfo objects.
''' </summary>
<Target("MemoryQueue")>
Public Class MemoryQueue
    Inherits Target

    Public ReadOnly Property Logs As New System.Collections.Queue

    Protected Overrides Sub Write(logEvent As LogEventInfo)
        SyncLock Logs.SyncRoot
            Logs.Enqueue(logEvent)
        End SyncLock
    End Sub
End Class
