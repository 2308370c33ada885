Imports System.IO

''' <summary>
''' Shared setup routines that prepare the per-user data database.
''' </summary>
Public Class ApplicationSetup

    ''' <summary>
    '''  If the user data is missing or the database is not found then copy it to the users My Documents folder.
    ''' </summary>
    Public Shared Sub CreateUserDataDatabaseIfMissing()
        Try
            Common.CreateUserDocumentsFolderIfItDoesntExist()
            ' The template comes from the app domain's DataDirectory folder, and the copy goes to
            ' the user documents folder ensured on the line above.
            Dim database_template_file As String = Path.Combine(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), "DB_RendaVia_Data_TEMPLATE.mdb")
            Dim database_file As String = Path.Combine(Common.UserDocumentsFolder(), "DB_RendaVia_Data.mdb")
            ' An existing copy is never overwritten, so user data survives later runs.
            If (Not System.IO.File.Exists(database_file)) Then
                Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(database_template_file, database_file, False)
                Dim file_info As FileInfo = New FileInfo(database_file)
                ' A copy keeps the template's attributes, so a read-only template would otherwise
                ' give a read-only database.
                If file_info.IsReadOnly Then
                    file_info.IsReadOnly = False
                End If
            End If
        Catch ex As Exception
            ' Rethrows after the message so callers still see the failure.
            MessageBox.Show(ex.Message)
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Update user data file if it is outdated.
    ''' </summary>
    Public Shared Sub UpgradeUserDataDatabaseIfNeeded()
    End Sub

End Class
