''' <summary>
''' Calls a library object's divide, file-read and string routines from a button click, showing each
''' result in a message box; each try block catches one exception type, so a failure skips the rest
''' of that block but not the later steps.
''' </summary>
Public Class TestApplication

    Private Sub btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn.Click
        Dim [myClass] As New MyLibrary.Library
        Dim s As String = "Helloworld"
        Dim fileName As String = ""
        Try
            MessageBox.Show([myClass].Divide(5, 3).ToString)
            MessageBox.Show([myClass].Divide(3, 3).ToString)
            MessageBox.Show([myClass].Divide(6, 4).ToString)
        Catch ex As DivideByZeroException
            MessageBox.Show(ex.ToString)
        End Try
        Try
            fileName = "MyExistingTextFile.txt"
            MessageBox.Show([myClass].ReadFile(fileName))
            fileName = "MyNotExistingTextFile.txt"
            MessageBox.Show([myClass].ReadFile(fileName))
        Catch ex As System.IO.FileNotFoundException
            ' fileName is set before each read, so this names whichever file failed.
            MessageBox.Show(fileName & " 存在しません。")
        End Try
        [myClass].ManipulateStrings(s, 20)
        MessageBox.Show(s)
        [myClass].ManipulateStrings(s, 1)
        MessageBox.Show(s)
    End Sub
End Class
