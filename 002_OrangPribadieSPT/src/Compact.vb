' Lets the user pick an Access .accdb file and then compact it in place. The chosen path is kept
' in the shared ACCESS_FILE_PATH, which Button1 sets through PilihFile and Button2 later reads, so
' a file must be picked before compacting. Compacting writes a _NEW copy beside the original,
' renames the original to _OLD, and gives the copy the original name.
Imports System.Windows.Forms
Imports System.IO
Imports DataAccess

Public Class Compact

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try

            PilihFile()

            If File.Exists(ACCESS_FILE_PATH) Then

                ' Opening and closing a Users connection checks that the file can be opened before
                ' its path is shown; any exception from Open reaches ShowError, and TextBox1 is
                ' not updated.
                Using users As New Users(ACCESS_FILE_PATH)
                    Try
                        users.Open()
                    Finally
                        users.Close()
                    End Try
                End Using

                TextBox1.Text = ACCESS_FILE_PATH

            End If

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub PilihFile()
        Dim ofd As New OpenFileDialog
        ofd.InitialDirectory = My.Application.Info.DirectoryPath
        ofd.Filter = "Access Database files (*.accdb)|*.accdb"
        ofd.RestoreDirectory = True

        ' On Cancel, ACCESS_FILE_PATH keeps its earlier value, so Button1 rechecks that older
        ' path.
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            ACCESS_FILE_PATH = ofd.FileName
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Using ref As New Referensi(ACCESS_FILE_PATH)

            Dim newDbPath As String

            Try
                ' For C:\data\spt.accdb this gives C:\data\spt_NEW.accdb in the same folder.
                newDbPath = Path.GetDirectoryName(ACCESS_FILE_PATH) &
                                "\" & Path.GetFileNameWithoutExtension(ACCESS_FILE_PATH) & "_NEW" & Path.GetExtension(ACCESS_FILE_PATH)

                ref.CompactDatabaseEspt(ACCESS_FILE_PATH, newDbPath)

                ' RenameFile takes a bare name, so "spt_OLD.accdb" stays in the same folder, and
                ' the compacted copy then takes the selected name.
                My.Computer.FileSystem.RenameFile(ACCESS_FILE_PATH, Path.GetFileNameWithoutExtension(ACCESS_FILE_PATH) & "_OLD" & Path.GetExtension(ACCESS_FILE_PATH))
                My.Computer.FileSystem.RenameFile(newDbPath, Path.GetFileName(ACCESS_FILE_PATH))

                ShowInfo("Database sudah di compact.")

            Catch ex As Exception
                ShowError(ex)
            End Try

        End Using

    End Sub

End Class
