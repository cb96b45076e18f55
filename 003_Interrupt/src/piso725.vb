''' <summary>
''' Declare binds each entry point on its first call, so a missing PISO725.DLL shows up then as
''' DllNotFoundException, not at startup.
''' </summary>
Module piso725

    Public Declare Function PISO725_floatSub Lib "PISO725.DLL" (ByVal fA As Single, ByVal fB As Single) As Single
    Public Declare Function PISO725_shortSub Lib "PISO725.DLL" (ByVal nA As Short, ByVal nB As Short) As Short
    '////////////////////////////////////////////////////////////////////////
    ' Error codes
    '////////////////////////////////////////////////////////////////////////
    	'No error.							
    Public Const PISO725_NoError = 0
    	'Driver open error.				
    Public Const PISO725_DriverOpenError = 1
    	'Can not find PISO-725 driver. This error	
    	'code will be returned, when PISO725.VXD is not ready.	
    Public Const PISO725_DriverNoOpen = 2  
   	'Get Driver Version error.				
    Public Const PISO725_GetDriverVersionError = 3
    	'Install Interrupt IRQ	number fail			
    Public Const PISO725_InstallIrqError = 4  
    	'Clear Interrupt Couning error			   
    Public Const  PISO725_ClearIntCountError  = 5 
    	'Get Interrupt Couning error				  
    Public Const PISO725_GetIntCountError  = 6
    	'Register Apc error				
    Public Const PISO725_RegisterApcError = 7
    	'Remove IRQ error				
    Public Const PISO725_RemoveIrqError = 8 
    	'Find board error						
    Public Const PISO725_FindBoardError = 9  
   	'Board Number > Total Board	Number		 
	Public Const PISO725_ExceedBoardNumber = 10
    'Reset error
    Public Const PISO725_ResetError = 11
    '////////////////////////////////////////////////////////////////////////
    ' Device ID
    '////////////////////////////////////////////////////////////////////////
    Public Const PISO_725 = &H800CFF			'Device ID =	8391935
    '////////////////////////////////////////////////////////////////////////
    ' Driver version
    '////////////////////////////////////////////////////////////////////////
    'Get PISO-725 DLL Version
    Public Declare Function PISO725_GetDllVersion Lib "PISO725.DLL" () As Short
    ''' <summary>
    ''' Its Short result is meant to be checked against the error codes above, where PISO725_NoError
    ''' (0) is success; close with PISO725_DriverClose.
    ''' </summary>
    Public Declare Function PISO725_DriverInit Lib "PISO725.DLL" () As Short
    'Close driver and release allocated resources.
    Public Declare Sub PISO725_DriverClose Lib "PISO725.DLL" ()
    'Search PISO-725 cards
    Public Declare Function PISO725_SearchCard Lib "PISO725.DLL" (ByRef wBoards As Short, ByVal dwPIOCardID As Integer) As Short
    'Get PISO-725 VXD Version.
    Public Declare Function PISO725_GetDriverVersion Lib "PISO725.DLL" (ByRef wDriverVersion As Short) As Short
    'Get Configuration Address Space
    Public Declare Function PISO725_GetConfigAddressSpace Lib "PISO725.DLL" (ByVal wBoardNo As Short, ByRef wAddrBase As Integer, ByRef wIrqNo As Short, ByRef wSubVendor As Short, ByRef wSubDevice As Short, ByRef wSubAux As Short, ByRef wSlotBus As Short, ByRef wSlotDevice As Short) As Short
    'Active a PISO-725 card
    Public Declare Function PISO725_ActiveBoard Lib "PISO725.DLL" (ByVal wBoardNo As Short) As Short
    'returns the active board's number.
    Public Declare Function PISO725_WhichBoardActive Lib "PISO725.DLL" () As Short
    '////////////////////////////////////////////////////////////////////////
    ' Output Port Function
    '////////////////////////////////////////////////////////////////////////	
    Public Declare Sub PISO725_OutputWord Lib "PISO725.DLL" (ByVal wPortAddress As Integer, ByVal wOutData As Integer)
    ''' <summary>
    ''' Port addresses share the Integer type of wAddrBase from PISO725_GetConfigAddressSpace. The
    ''' byte value is marshaled as a 16-bit Short.
    ''' </summary>
    Public Declare Sub PISO725_OutputByte Lib "PISO725.DLL" (ByVal wPortAddr As Integer, ByVal bOutputValue As Short)
    '////////////////////////////////////////////////////////////////////////
    ' Input Port Function
    '////////////////////////////////////////////////////////////////////////
    Public Declare Function PISO725_InputWord Lib "PISO725.DLL" (ByVal wPortAddress As Integer) As Integer
    ''' <summary>
    ''' A byte read fits in 0 to 255, so the Short result never turns negative.
    ''' </summary>
    Public Declare Function PISO725_InputByte Lib "PISO725.DLL" (ByVal wPortAddr As Integer) As Short
    '////////////////////////////////////////////////////////////////////////
    ' Interrupt Control
    '////////////////////////////////////////////////////////////////////////
    Public Declare Function PISO725_IntInstall Lib "PISO725.DLL" (ByVal wBoardNo As Short, ByRef hEvent As Integer) As Short
    ''' <summary>
    ''' Unlike PISO725_IntInstall, this takes no board number.
    ''' </summary>
    Public Declare Function PISO725_IntRemove Lib "PISO725.DLL" () As Short
    ''' <summary>
    ''' Both flags are out-parameters the call writes through ByRef, so pass variables, not
    ''' constants.
    ''' </summary>
    Public Declare Function PISO725_IntGetActiveState Lib "PISO725.DLL" (ByRef bActiveHighFlag As Short, ByRef bActiveLowFlag As Short) As Short

End Module
