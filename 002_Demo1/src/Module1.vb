''' <summary>
''' Declares the kernel32 functions the form uses to create an auto-reset event, block on it with
''' WaitForSingleObject and INFINITE, and close it. INFINITE is -1, which widens to the all-ones
''' value the wait treats as no timeout.
''' </summary>
Module Module1

    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    'wait function
    Public Declare Function SleepEx Lib "kernel32" (ByVal dwMilliseconds As Integer, ByVal bAlertable As Integer) As Integer
    'wait function
    Public Const INFINITE As Short = -1
    Public Declare Function WaitForSingleObject Lib "kernel32" (ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer
    Public Declare Function CreateEvent Lib "kernel32" Alias "CreateEventA" (ByVal lpEventAttributes As Integer, ByVal bManualReset As Integer, ByVal bInitialState As Integer, ByVal lpName As Integer) As Integer
    Public Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer

End Module
