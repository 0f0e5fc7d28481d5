''' <summary>
''' Drives a Form1 through its buttons with xUnit and checks both the message box caption from each
''' press and the AccountInfo.txt file in the user's Documents folder. WithForm deletes that file
''' before and after each test, so every test starts without it. Press uses a timer that fires while
''' PerformClick is still running, and it closes the box so the click can return.
''' </summary>
Public Class Form1Tests
    Private ReadOnly marker As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "AccountInfo.txt")

    ' Presses the form's button and returns the caption of the message box it opened, after closing that box.
    Private Function Press(form As Form, buttonName As String) As String
        Dim caption As String = Nothing
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick,
            Sub()
                ' Any open form other than the one under test is taken to be the message box.
                Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(open) open IsNot form)
                If box IsNot Nothing Then
                    caption = box.Text
                    box.Close()
                End If
            End Sub
        closer.Start()
        CType(form.Controls(buttonName), Button).PerformClick()
        ' If no box ever appeared, the caption stays Nothing.
        closer.Stop()
        Return caption
    End Function

    Private Sub WithForm(job As Action(Of Form))
        File.Delete(marker)
        Using form As New WindowsApplication1.Form1()
            form.Show()
            Try
                job(form)
            Finally
                File.Delete(marker)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub UpdateFilesCreatesTheEmptyMarkerOnce()
        WithForm(
            Sub(form)
                Assert.Equal("Updates finished", Press(form, "btnUpdateFiles"))
                ' A length of zero shows the first update created the file empty.
                Assert.Equal(0L, New FileInfo(marker).Length)
                Assert.Equal("No updates required", Press(form, "btnUpdateFiles"))
                Assert.True(File.Exists(marker))
            End Sub)
    End Sub

    <Fact>
    Public Sub UninstallDeletesTheMarkerOnce()
        WithForm(
            Sub(form)
                ' The handle is released at once so the uninstall can delete the file.
                File.Create(marker).Dispose()
                Assert.Equal("Program Deleted", Press(form, "btnUninstall"))
                Assert.False(File.Exists(marker))
                Assert.Equal("Program not found", Press(form, "btnUninstall"))
            End Sub)
    End Sub
End Class
