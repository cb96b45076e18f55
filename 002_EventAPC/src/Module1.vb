''' <summary>
''' Win32 kernel32 imports with Integer handles; the form uses CreateEvent to make the event it
''' binds to the interrupt and APC, and CloseHandle to release it.
''' </summary>
Module Module1
    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)
    Declare Function SleepEx Lib "kernel32" Alias "SleepEx" (ByVal dwMilliseconds As Integer, ByVal bAlertable As Integer) As Integer
    Declare Function WaitForSingleObject Lib "kernel32" Alias "WaitForSingleObject" (ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer
    Declare Function CreateEvent Lib "kernel32" Alias "CreateEvent" (ByVal lpEventAttributes As Integer, ByVal bManualReset As Integer, ByVal bInitialState As Integer, ByVal lpName As Integer) As Integer
    Declare Function CloseHandle Lib "kernel32" Alias "CloseHandle" (ByVal hObject As Integer) As Integer
    ''' <summary>
    ''' These match the Win32 infinite timeout and the first-object wait result used with
    ''' WaitForSingleObject.
    ''' </summary>
    Public Const INFINITE = &HFFFFFFFF
    Public Const WAIT_OBJECT_0 = 0
End Module
