' Declares three entry points of the native NxRegRWHelper.dll: Unicode and ANSI variants of
' AddRegInfo, plus a parameterless NotifyToOtherProg.
Imports System

Public Class RegRWHelperFunctions

    Declare Unicode Function AddRegInfoW Lib "NxRegRWHelper.dll" (ByVal bstrKey As String) As Integer

    Declare Ansi Function AddRegInfo Lib "NxRegRWHelper.dll" (ByVal pszKey As String) As Integer

    Declare Function NotifyToOtherProg Lib "NxRegRWHelper.dll" () As Boolean

End Class
