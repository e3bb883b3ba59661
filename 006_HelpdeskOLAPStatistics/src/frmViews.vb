''' <summary>
''' Lists the report files found in the folder given by GetViewsFolder, lets the user delete one,
''' and returns the chosen file's full path through the public ViewFieldPath field. Loading the form
''' fills the list, and selection changes switch the Load and Remove buttons on or off. Load stores
''' the selected item's path and closes, while Cancel clears the path and closes, so a caller that
''' finds ViewFieldPath empty after the form closes knows nothing was chosen. Listing and deletion
''' errors go to subGlobalErrorHandler with the routine name.
''' </summary>
Public Class frmViews
    ''' <summary>
    ''' Empty unless Load was clicked, and reset whenever the list is rebuilt.
    ''' </summary>
    Public ViewFieldPath As String = ""

    Private Sub LoadUserViewFiles()
        On Error GoTo ErrorHandler

        Dim strViewFile As String = ""
        Dim strViewName As String
        Dim i As Integer
        Dim strViewsFolder As String
        Dim lvwViewName As ListViewItem
        Dim strDBName As String = ""
        strViewName = ""

        ' The list is rebuilt from scratch, so nothing is selected afterwards and both buttons
        ' start disabled; this also runs after a deletion.
        lv.Items.Clear()
        cmdLoad.Enabled = False
        cmdRemove.Enabled = False
        ViewFieldPath = ""

        '160:
        strViewsFolder = GetViewsFolder()

        '170:
        i = 0

        '180:
        For Each strViewFile In My.Computer.FileSystem.GetFiles(strViewsFolder)
            '190:
            If LCase(Microsoft.VisualBasic.Right(strViewFile, 10)) = "olapreport" Then
                '200:
                i = i + 1

                '171:
                lvwViewName = lv.Items.Add(strViewFile, fncGetFileNameWithoutExtension(fncGetFileName(strViewFile)), "view")
                ' The full path is kept in Tag, and also used as the item key, because Load and
                ' Remove read the path back from Tag while the visible text holds only the name.
                lvwViewName.Tag = strViewFile

                '181:
                '230:
            End If
            '240:
        Next
        Exit Sub

ErrorHandler:
        subGlobalErrorHandler(Err.Description, Err.Number, Erl(), "fViews.LoadUserViewFiles")
    End Sub

    ''' <summary>
    ''' Lowercases the name and strips every occurrence of ".mdb" and ".accdb", not only a trailing
    ''' one; for example "Sales.MDB" becomes "sales".
    ''' </summary>
    Private Function GetDBNameWithoutExtension(ByVal strDBName As String) As String
        Dim strResult As String
        Dim strTempDBName As String
        strTempDBName = Replace(LCase(strDBName), ".mdb", "")
        strTempDBName = Replace(strTempDBName, ".accdb", "")
        strResult = strTempDBName
        Return strResult
    End Function

    Private Sub cmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoad.Click
        If Not lv.SelectedItems(0) Is Nothing Then
            Visible = False
            ViewFieldPath = lv.SelectedItems(0).Tag
            ' Closing gives the main window its input back; ViewFieldPath stays readable on this instance.
            Me.Close()
        End If
    End Sub
    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        On Error GoTo ErrorHandler
        If Not lv.SelectedItems(0) Is Nothing Then
            Dim strFileToRemove As String = lv.SelectedItems(0).Tag
            ' Only a Yes answer deletes the file, and the system-modal box stays on top of other
            ' windows.
            Dim msgResult As MsgBoxResult = MsgBox("Are you sure you want to delete the view file '" & lv.SelectedItems(0).Tag & "'?", MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal)
            If msgResult = MsgBoxResult.Yes Then
                My.Computer.FileSystem.DeleteFile(strFileToRemove)
                ' Reloading shows the list without the deleted file and disables both buttons
                ' again.
                LoadUserViewFiles()
            End If
        End If
        Exit Sub
ErrorHandler:
        '250:
        subGlobalErrorHandler(Err.Description, Err.Number, Erl(), "fViews.cmdRemove_Click")
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' An empty path tells the caller the dialog was cancelled.
        ViewFieldPath = ""
        Me.Close()
    End Sub

    Private Sub frmViews_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadUserViewFiles()
    End Sub

    Private Sub lv_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lv.ItemSelectionChanged
        ' The buttons follow the selection state that the event reports.
        If e.IsSelected Then
            cmdLoad.Enabled = True
            cmdRemove.Enabled = True
        Else
            cmdRemove.Enabled = False
            cmdLoad.Enabled = False
        End If
    End Sub

    Private Sub lv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged

    End Sub
End Class
