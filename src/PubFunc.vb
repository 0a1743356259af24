''' <summary>
''' Declares Susi.dll entry points for library setup, watchdog control and error lookup; all but the
''' error query return a Boolean flag.
''' </summary>
Module PubFunc
    Public Declare Function SusiDllInit Lib "Susi.dll" () As Boolean
    Public Declare Function SusiDllUnInit Lib "Susi.dll" () As Boolean

    Public Declare Function SusiWDAvailable Lib "Susi.dll" () As Boolean
    Public Declare Function SusiWDDisable Lib "Susi.dll" () As Boolean
    ''' <summary>
    ''' The three limits come back through the ByRef arguments.
    ''' </summary>
    Public Declare Function SusiWDGetRange Lib "Susi.dll" (ByRef minimum As UInt32, ByRef maximum As UInt32, ByRef stepping As UInt32) As Boolean
    Public Declare Function SusiWDSetConfig Lib "Susi.dll" (ByVal delay As UInt32, ByVal timeout As UInt32) As Boolean
    Public Declare Function SusiWDTrigger Lib "Susi.dll" () As Boolean

    ''' <summary>
    ''' Returns an Integer code, not a flag.
    ''' </summary>
    Public Declare Function SusiDllGetLastError Lib "Susi.dll" () As Integer
End Module
