Imports vb_heaven_FileCopyProgressBar

Public Class FileCopyProgressBarTests
    ''' <summary>
    ''' Each test instance gets its own temporary folder, so file names can repeat across tests.
    ''' </summary>
    Private ReadOnly Folder As String = NewFolder()

    Private Function RandomFile(ByVal name As String, ByVal size As Integer) As String
        Dim bytes(size - 1) As Byte
        ' Seeding Random with size makes the bytes the same for a given size on every run.
        Call New Random(size).NextBytes(bytes)
        File.WriteAllBytes(Path.Combine(Folder, name), bytes)
        Return Path.Combine(Folder, name)
    End Function

    ''' <summary>
    ''' Per the test's name, the two sizes cover a file made of whole blocks and one ending partway
    ''' through a block. The copy must match byte for byte.
    ''' </summary>
    <Theory>
    <InlineData(1024)>
    <InlineData(700)>
    Public Sub CopiesWholeAndPartialBlocksByteForByte(ByVal size As Integer)
        Dim source As String = RandomFile("source.bin", size)
        Dim bar As New VB_Heaven_Com_FileCopyProgressBar

        Assert.True(bar.FileCopy(source, Path.Combine(Folder, "copy.bin")))
        Assert.Equal(File.ReadAllBytes(source), File.ReadAllBytes(Path.Combine(Folder, "copy.bin")))
    End Sub

    <Fact>
    Public Sub ReplacesAnExistingDestinationWithoutAskingWhenWarnExistsCopyIsOff()
        Dim source As String = RandomFile("source.bin", 300)
        ' The old destination is 5000 bytes and the source 300. Equal contents afterwards show the
        ' copy replaced the file rather than writing over its start.
        Dim destination As String = RandomFile("old.bin", 5000)
        Dim bar As New VB_Heaven_Com_FileCopyProgressBar With {.WarnExistsCopy = False}

        Assert.True(bar.FileCopy(source, destination))
        Assert.Equal(File.ReadAllBytes(source), File.ReadAllBytes(destination))
    End Sub

    <Fact>
    Public Sub StopsAndReturnsFalseWhenCancelCopyIsSetAndTheNextCopyRunsAgain()
        Dim source As String = RandomFile("source.bin", 600)
        ' CancelCopy set before the first copy makes it return False. The second call returning
        ' True shows the flag does not stay set.
        Dim bar As New VB_Heaven_Com_FileCopyProgressBar With {.CancelCopy = True, .WarnExistsCopy = False}

        Assert.False(bar.FileCopy(source, Path.Combine(Folder, "copy.bin")))
        Assert.True(bar.FileCopy(source, Path.Combine(Folder, "copy.bin")))
        Assert.Equal(File.ReadAllBytes(source), File.ReadAllBytes(Path.Combine(Folder, "copy.bin")))
    End Sub

    <Fact>
    Public Sub AMissingSourceThrowsAnExceptionWithTheOriginalMessage()
        Dim missing As String = Path.Combine(Folder, "missing.bin")
        ' FileCopy is expected to pass on the message the runtime gives when FileLen meets the
        ' missing path. Assert.Throws(Of Exception) needs the thrown type to be exactly Exception.
        Dim original As Exception = Record.Exception(Sub() FileLen(missing))

        Dim thrown As Exception = Assert.Throws(Of Exception)(Function() New VB_Heaven_Com_FileCopyProgressBar().FileCopy(missing, Path.Combine(Folder, "copy.bin")))
        Assert.Equal(original.Message, thrown.Message)
    End Sub

    <Fact>
    Public Sub ACopyWhoseDestinationCannotBeOpenedLeavesTheNextCopyWorking()
        Dim source As String = RandomFile("source.bin", 600)
        Dim bar As New VB_Heaven_Com_FileCopyProgressBar

        ' The folder named missing does not exist, so the destination cannot be created. The next
        ' copy to a valid path must still succeed.
        Assert.Throws(Of Exception)(Function() bar.FileCopy(source, Path.Combine(Folder, "missing", "copy.bin")))
        Assert.True(bar.FileCopy(source, Path.Combine(Folder, "copy.bin")))
        Assert.Equal(File.ReadAllBytes(source), File.ReadAllBytes(Path.Combine(Folder, "copy.bin")))
    End Sub
End Class
