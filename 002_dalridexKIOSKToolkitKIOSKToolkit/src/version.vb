''' <summary>
''' Holds fixed product name, publisher and version strings as read-only fields.
''' </summary>
Public Class version
    Public ReadOnly lunchver = "1.0"
    Public ReadOnly modulever = "1.0"
    Public ReadOnly productname = "KIOSK Lunch Helper"
    Public ReadOnly publish = "Dalridex"

End Class
