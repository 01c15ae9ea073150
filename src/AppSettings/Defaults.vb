Namespace AppSettings
''' <summary>
''' Values the screens share while the program runs: modes and flags set at login and by the
''' settings screens (RetryCount, ServerPort, WindowWidth, AutoStart, IsDebugMode, ...) and the
''' account values that the virtual-account screens pass on to one another.
''' </summary>
Module Defaults
    Public RetryCount As Integer = 0
    Public ServerPort As Integer = 0
    Public WindowWidth As Integer = 0
    Public TimeoutSeconds As Integer = 0
    Public LastUpdateTicks As Long = 0
    Public AutoStart As Boolean = False
    Public IsDebugMode As Boolean = False
    Public CheckForUpdates As Boolean = False
    Public UseSecureConnection As Boolean = False
    Public AcceptEula As Boolean = False
    Public ServerVersion As String = ""
    Public ServerRegion As String = ""
    Public ServerHost As String = ""
    Public ProxyHost As String = ""
    Public ProxyUser As String = ""
    Public ProxyPassword As String = ""
    Public UpdateUrl As String = ""
    Public Checksum As String = ""
    Public VirtualBankName As String = ""
    Public VirtualAccountUsage As String = ""
    Public WithdrawBank As String = ""
    Public WithdrawAccountNumber As String = ""
    Public VirtualAccountNumber As String = ""
End Module
End Namespace
