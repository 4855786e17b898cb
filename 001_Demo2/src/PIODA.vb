Module PIODA

    ' Declarations of the PIODA driver functions that the demos call. Return values are error
    ' codes: 0 for no error, 20 when the device or function is not found.
    Public Declare Function PIODA_DriverInit Lib "PIODA.dll" () As Short
    Public Declare Sub PIODA_DriverClose Lib "PIODA.dll" ()
    ''' <summary>
    ''' Counts the boards whose card ID is dwPIOCardID into wTotalBoards; board numbers then
    ''' refer to those boards, from 0.
    ''' </summary>
    Public Declare Function PIODA_SearchCard Lib "PIODA.dll" (ByRef wTotalBoards As Short, ByVal dwPIOCardID As Integer) As Short
    ''' <summary>
    ''' Returns 0 for a board that is not there.
    ''' </summary>
    Public Declare Function PIODA_GetBaseAddress Lib "PIODA.dll" (ByVal wBoardNo As Short) As Integer
    Public Declare Function PIODA_CalVoltage Lib "PIODA.dll" (ByVal wBoardNo As Short, ByVal wChannel As Short, ByVal fValue As Single) As Short
    Public Declare Function PIODA_CalCurrent Lib "PIODA.dll" (ByVal wBoardNo As Short, ByVal wChannel As Short, ByVal fValue As Single) As Short

    Public Declare Function PIODA_SetCounter Lib "PIODA.dll" (ByVal wBoardNo As Short, ByVal wCounterNo As Short, ByVal wConfig As Short, ByVal dwValue As Integer) As Short
    Public Declare Function PIODA_InputByte Lib "PIODA.dll" (ByVal dwAddress As Integer) As Short
    Public Declare Function PIODA_IntResetCount Lib "PIODA.dll" () As Short
    ''' <summary>
    ''' Signals hEvent at each interrupt of the board until PIODA_IntRemove.
    ''' </summary>
    Public Declare Function PIODA_IntInstall Lib "PIODA.dll" (ByVal wBoardNo As Short, ByVal hEvent As Integer, ByVal wIntSource As Short, ByVal wActiveMode As Short) As Short
    Public Declare Function PIODA_IntRemove Lib "PIODA.dll" () As Short
    Public Declare Function PIODA_IntGetCount Lib "PIODA.dll" (ByRef dwIntCount As Integer) As Short

End Module
