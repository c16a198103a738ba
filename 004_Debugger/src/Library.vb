Namespace Global.MyLibrary

    ''' <summary>
    ''' The helpers that TestApplication's button tries out.
    ''' </summary>
    Public Class Library

        ''' <summary>
        ''' Integer division; a zero divisor throws DivideByZeroException.
        ''' </summary>
        Public Function Divide(ByVal a As Integer, ByVal b As Integer) As Integer
            Return a \ b
        End Function

        ''' <summary>
        ''' The whole text of the file; a missing file throws System.IO.FileNotFoundException.
        ''' </summary>
        Public Function ReadFile(ByVal fileName As String) As String
            Return System.IO.File.ReadAllText(fileName)
        End Function

        ''' <summary>
        ''' Keeps the first n characters of s, in place; a longer n leaves s as it is.
        ''' </summary>
        Public Sub ManipulateStrings(ByRef s As String, ByVal n As Integer)
            s = Left(s, n)
        End Sub
    End Class
End Namespace
