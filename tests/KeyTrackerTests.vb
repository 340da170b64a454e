Imports Microsoft.Win32

''' <summary>
''' KeyTracker keeps the hashes of activated serials in HKCR\WINDFile\GIST\SourceNum.
''' </summary>
Public Class KeyTrackerTests
    Implements IDisposable

    ''' <summary>
    ''' xunit builds a new instance for each test, so each one starts with a fresh WINDFile key and
    ''' Dispose removes it.
    ''' </summary>
    Public Sub New()
        MakeWindFile()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveWindFile()
    End Sub

    <Fact>
    Public Sub AnAddedSerialIsFoundAgainWithSurroundingSpacesAndNoOtherIs()
        KeyTracker.RegAdd("12345678")
        ' The lookup trims spaces, so the padded serial still matches the stored one.
        Assert.True(KeyTracker.IsExist("  12345678 "))
        Assert.False(KeyTracker.IsExist("87654321"))
    End Sub

    <Fact>
    Public Sub ASecondSerialIsAppendedAndBothAreFound()
        KeyTracker.RegAdd("12345678")
        KeyTracker.RegAdd("87654321")
        Assert.True(KeyTracker.IsExist("12345678"))
        Assert.True(KeyTracker.IsExist("87654321"))
        Dim sources As String = Registry.ClassesRoot.OpenSubKey("WINDFile\GIST").GetValue("SourceNum")
        ' Each stored entry is 24 characters that are not bars, wrapped in bars, and a second
        ' entry is appended after the first.
        Assert.Matches("^\|[^|]{24}\|\|[^|]{24}\|$", sources)
    End Sub

    <Fact>
    Public Sub WithoutWindFileNothingIsWrittenAndNothingFound()
        ' Deletes the key the constructor created, so both RegAdd and IsExist see no WINDFile.
        RemoveWindFile()
        KeyTracker.RegAdd("12345678")
        Assert.Null(Registry.ClassesRoot.OpenSubKey("WINDFile"))
        Assert.False(KeyTracker.IsExist("12345678"))
    End Sub
End Class
