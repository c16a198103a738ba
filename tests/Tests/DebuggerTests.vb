Imports MyLibrary

''' <summary>
''' Debugger's Test window and the library that its button calls, as TestApplication calls it.
''' </summary>
Public Class DebuggerTests

    <Fact>
    Public Sub TheTestWindowOpensWithItsButton()
        Using window As New Debugger.TestApplication
            window.Show()
            Assert.Equal("Test", window.Text)
            Assert.Equal("実験する", window.btn.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheButtonsCallsGiveTheirResults()
        Dim library As New Library
        ' Each expected 1 shows that Divide drops the fraction rather than rounding, since 5/3 is
        ' about 1.67 and 6/4 is 1.5, and either would round to 2.
        Assert.Equal({1, 1, 1}, {library.Divide(5, 3), library.Divide(3, 3), library.Divide(6, 4)})
        Assert.Equal(IO.File.ReadAllText("MyExistingTextFile.txt"), library.ReadFile("MyExistingTextFile.txt"))
        Assert.NotEmpty(library.ReadFile("MyExistingTextFile.txt"))
        Dim s As String = "Helloworld"
        ' A length of 20 is more than the ten characters in s, so s stays whole. Length 1 then
        ' keeps only "H", and since s changes, ManipulateStrings must take it ByRef.
        library.ManipulateStrings(s, 20)
        Assert.Equal("Helloworld", s)
        library.ManipulateStrings(s, 1)
        Assert.Equal("H", s)
    End Sub

    <Fact>
    Public Sub AZeroDivisorOrAMissingFileThrowWhatTheButtonCatches()
        Assert.Throws(Of DivideByZeroException)(Function() New Library().Divide(1, 0))
        Assert.Throws(Of IO.FileNotFoundException)(Function() New Library().ReadFile("MyNotExistingTextFile.txt"))
    End Sub
End Class
