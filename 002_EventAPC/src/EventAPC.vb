' Imports from EventAPC.dll that attach a delegate to an event handle and later detach it; a
' nonzero registration result is treated as an error.
Option Strict Off
Option Explicit On
Module EventAPC
    Public Declare Function RegisterApcFunc Lib "EventAPC.dll" (ByRef hEvent As Integer, ByVal MyApcFunc As ApcFunc, ByVal parm As Integer) As Integer
    Public Declare Sub RemoveApcFunc Lib "EventAPC.dll" (ByRef hEvent As Integer)
    Public Delegate Sub ApcFunc(ByVal Param As Integer)
    Public Const EventAPC_NoError = 0
    Public Const EventAPC_ThreadError = 1
End Module
