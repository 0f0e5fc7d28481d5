Imports System
Imports Microsoft.Win32

Public Class Form1

#Region "Functions"
    ''' <summary>
    ''' Only the presence of AccountInfo.txt in the user's Documents folder is used as the installed
    ''' flag; the file is created empty and nothing is written into it.
    ''' </summary>
    Private Sub btnUpdateFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateFiles.Click
        Dim myDocumentsFolder As String
        Dim fileAddress As String
        Dim markerFile As System.IO.FileInfo

        myDocumentsFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
        ' The path is built by plain concatenation, so the leading backslash is needed;
        ' btnUninstall_Click builds the same path and must stay in step with it.
        fileAddress = myDocumentsFolder + "\AccountInfo.txt"
        markerFile = New System.IO.FileInfo(fileAddress)


        If markerFile.Exists Then
            MessageBox.Show("Software already installed", "No updates required", MessageBoxButtons.OK)
        Else
            ' Create returns an open FileStream, and disposing it at once releases the handle so a
            ' later Delete does not find the file locked.
            markerFile.Create().Dispose()
            MessageBox.Show("Software installed", "Updates finished", MessageBoxButtons.OK)

        End If


    End Sub

    Private Sub btnUninstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUninstall.Click
        Dim myDocumentsFolder As String
        Dim fileAddress As String
        Dim markerFile As System.IO.FileInfo

        myDocumentsFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
        fileAddress = myDocumentsFolder + "\AccountInfo.txt"
        markerFile = New System.IO.FileInfo(fileAddress)

        ' If the marker file is absent, nothing is deleted and the user is only told so.
        If markerFile.Exists Then
            markerFile.Delete()
            MessageBox.Show("Software uninstalled", "Program Deleted", MessageBoxButtons.OK)

        Else
            MessageBox.Show("Software does not exist", "Program not found", MessageBoxButtons.OK)

        End If

    End Sub
#End Region

End Class
