' Log record whose level is held as a LogLevel and also exposed as its Short value through
' iResult; logTime defaults to when the object is created. LogLevel members have no explicit
' values, so they count from zero in declaration order, making Info 0 and Warning 10, and
' inserting a member renumbers all that follow.
Partial Public Class clsWLog
    Private _eResult As LogLevel

    Public Property logEntry As String
    Public Property logTime As Date = Date.Now

    Public ReadOnly Property iResult As Int16
        Get
            Return CShort(_eResult)
        End Get

    End Property
    Public Property result As LogLevel
        Get
            Return _eResult
        End Get
        Set(value As LogLevel)
            _eResult = value
        End Set
    End Property
    Public Property id As Integer


    Public Enum LogLevel As Short
        Info
        Information
        informazione
        LogInfo
        IconaInfo
        ZUINFO
        Normal
        OK
        Success
        Successo
        Warning
        avviso
        ALERT
        ZUWARNING
        [Error]
        Errore
        Errors
        Err
        Failure
        LogError
        ZUERROR
        tzu_Errore
        DEBUG
        Dbg
        trace
        ZUDEBUG
        tzu_Blu
        anp
        Disabled
    End Enum
End Class
