''' <summary>
''' Declares entry points of an unmanaged library that are called with serial numbers, passwords and
''' parameter values, several returning results through ByRef arguments. SerialOK is public shared
''' state that other code can set and read.
''' </summary>
Module Module_DOG8
    Public Declare Function InitiateLock Lib "cdll8.dll" (ByVal uSerial As Integer) As Integer
    Public Declare Function Lock32_Function Lib "cdll8.dll" (ByVal X As Integer, ByRef puRet As Integer, ByVal uSerial As Integer) As Integer
    Public Declare Function ShieldPC Lib "cdll8.dll" (ByVal X As Integer, ByVal key1 As Integer, ByVal key2 As Integer, ByVal key3 As Integer, ByVal key4 As Integer) As Integer
    Public Declare Function Counter Lib "cdll8.dll" (ByVal pszPsd As String, ByVal uSerial As Integer, ByVal Umini As Integer, ByVal uSign As Integer, ByRef uCount As Integer) As Integer
    Public Declare Function SetLock Lib "cdll8.dll" (ByVal uFunction As Integer, ByRef puParam As Integer, ByVal uParam As Integer, ByVal pszParam As String, ByVal pszPsd As String, ByVal uSerial As Integer, ByVal Umini As Integer) As Integer
    Public SerialOK As Integer

End Module
