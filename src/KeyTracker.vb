' Records hashed serial numbers in the registry and later checks whether a serial was recorded.
' RegAdd and IsExist both hash the trimmed serial through GenerateHash and share the SourceNum
' value under HKEY_CLASSES_ROOT\WINDFile\GIST. RegAdd appends pipe-wrapped hashes to that value,
' and IsExist searches it for one.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Text
Module KeyTracker
    Public Sub RegAdd(ByVal SN As String)
        Dim key As RegistryKey
        Dim Sources As String
        Dim ToAdd As String

        Dim ValName As String = "SourceNum"
        Dim hashedStr As String = GenerateHash(SN.Trim)
        ' Pipes delimit entries, and nothing checks for duplicates, so adding one serial twice
        ' stores it twice.
        Dim strtoadd As String = "|" + hashedStr.Trim + "|"
        Try
            ' A missing WINDFile key makes the chained call throw; the Catch swallows it and
            ' nothing is written.
            key = Registry.ClassesRoot.OpenSubKey("WINDFile").OpenSubKey("GIST", True)
            If key Is Nothing Then
                Dim ParentKey As RegistryKey
                ParentKey = Registry.ClassesRoot.OpenSubKey("WINDFile", True)
                key = ParentKey.CreateSubKey("GIST")
                key.SetValue(ValName, strtoadd)
            Else
                Dim temp As String
                temp = key.GetValue(ValName)
                ' VB treats both a missing value and an empty string as equal to Nothing, so
                ' either case starts the list afresh.
                If temp = Nothing Then
                    key.SetValue(ValName, strtoadd)
                    Exit Sub
                End If
                Sources = key.GetValue(ValName)
                ToAdd = Sources + strtoadd
                key.DeleteValue(ValName)
                key.SetValue(ValName, ToAdd)
            End If

        Catch ex As Exception

        End Try

    End Sub
    Public Function IsExist(ByVal serial As String) As Boolean
        Dim hashedStr As String = GenerateHash(serial.Trim)
        Try
            Dim key As RegistryKey
            key = Registry.ClassesRoot.OpenSubKey("WINDFile").OpenSubKey("GIST")
            If key Is Nothing Then
                Return False
            Else
                Dim temp As String
                temp = key.GetValue("SourceNum")
                If temp = Nothing Then
                    Return False
                End If
                ' The hash is 24 Base64 characters and none of them is a pipe, so a match cannot
                ' straddle two entries.
                If temp.IndexOf(hashedStr.Trim) = -1 Then
                    Return False
                Else
                    Return True
                End If
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Hashes the UTF-16 bytes with MD5 and returns the 16-byte digest as 24 Base64 characters.
    ''' </summary>
    Private Function GenerateHash(ByVal SourceText As String) As String
        'Create a UnicodeEncoder to convert between byte array and string.
        Dim ByteSourceText As Byte() = Encoding.Unicode.GetBytes(SourceText)

        'Create an MD5 hash provider class.
        Dim Md5 As New MD5CryptoServiceProvider()

        'Create the hash value from the array of bytes.
        Dim ByteHash As Byte() = Md5.ComputeHash(ByteSourceText)

        'Get the string value from the byte array.
        Dim strhashed As String = Convert.ToBase64String(ByteHash)

        Return strhashed

    End Function
    Private Function encryptData(ByVal source As String) As String

    End Function
    Private Function decryptData(ByVal source As String) As String

    End Function
End Module
