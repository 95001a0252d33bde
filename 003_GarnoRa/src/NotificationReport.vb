''' <summary>
''' Notification choices; None is 0 and so is the default for an unset value.
''' </summary>
Public Enum NotificationReport
    None = 0
    Always = 1
    OnError = 2
End Enum
