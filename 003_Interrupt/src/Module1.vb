Imports Microsoft.VisualBasic
Imports System.Threading.Thread
Imports System.Runtime.InteropServices

''' <summary>
''' Win32 calls shared by the Interrupt namespace. Each handle travels as a 32-bit Integer, matching
''' the handle types the driver declarations use.
''' </summary>
Module Module1

    Public Const INFINITE As Integer = &HFFFFFFFF  'Infinite timeout
    ''' <summary>
    ''' WaitForSingleObject returns this when the handle was signaled, rather than on timeout.
    ''' </summary>
    Public Const WAIT_OBJECT_0 = 0
    ''' <summary>
    ''' Blocks the calling thread, so on the form's thread the window stops repainting meanwhile.
    ''' </summary>
    Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    ''' <summary>
    ''' With a nonzero bAlertable, returns early when an APC runs on this thread.
    ''' </summary>
    Declare Function SleepEx Lib "kernel32" (ByVal dwMilliseconds As Integer, _
            ByVal bAlertable As Integer) As Integer
    ' WaitforSingleObject function waits until the specified object is in the signaled state or the time-out interval elapses.
    Declare Function WaitForSingleObject Lib "kernel32" (ByVal hHandle As Integer, _
           ByVal dwMilliseconds As Integer) As Integer
    '-----------------------------------------------------
    Declare Function CreateEvent Lib "kernel32" _
       (ByVal lpEventAttributes As Integer, _
       ByVal bManualReset As Integer, _
       ByVal bInitialState As Integer, _
       ByVal lpName As Integer) _
           As Integer

    '   Declaration of CloseHandle
    Declare Function CloseHandle Lib "kernel32" _
       (ByVal hObject As Integer) As Integer



End Module
