''' <summary>
''' Round-trips the options file. CreateOptionsFile(True) writes the default and
''' CreateOptionsFile(False) writes the current arlComputers and polling values.
''' LoadComputersCollection then reads them back into the shared state.
''' </summary>
Public Class OptionsFileTests
    Inherits ProgramTest

    <Fact>
    Public Sub DefaultFileLoadsBack()
        Assert.True(CreateOptionsFile(True))
        LoadComputersCollection(strOptionsFile)

        ' The default file holds one local entry with drive C, alert 512 and an empty free size.
        Assert.Equal({"(local)", "C", "512", ""}, DirectCast(Assert.Single(arlComputers), String()))
        Assert.Equal(900000, intPollingInterval)
        Assert.Equal(2, intPollingValue)
    End Sub

    <Fact>
    Public Sub ComputersAndPollingWriteInOrderAndLoadBack()
        arlComputers.Clear()
        arlComputers.Add(New String() {"alpha", "D", "100", "55"})
        arlComputers.Add(New String() {"(local)", "C", "2048", ""})
        intPollingInterval = 3600000
        intPollingValue = 4
        Assert.True(CreateOptionsFile(False))
        ' Zeroing these proves that the values come back from the file and were not left in
        ' memory.
        intPollingInterval = 0
        intPollingValue = 0

        LoadComputersCollection(strOptionsFile)

        Assert.Equal(2, arlComputers.Count)
        ' The free size "55" is not written, so it loads back empty.
        Assert.Equal({"alpha", "D", "100", ""}, DirectCast(arlComputers(0), String()))
        Assert.Equal({"(local)", "C", "2048", ""}, DirectCast(arlComputers(1), String()))
        Assert.Equal(3600000, intPollingInterval)
        Assert.Equal(4, intPollingValue)
    End Sub

    <Fact>
    Public Sub LoadingReplacesTheComputers()
        Assert.True(CreateOptionsFile(True))
        ' An entry added after the write must be gone after the load.
        arlComputers.Add(New String() {"stale", "E", "1", ""})

        LoadComputersCollection(strOptionsFile)

        Assert.Equal("(local)", DirectCast(Assert.Single(arlComputers), String())(0))
    End Sub

End Class
