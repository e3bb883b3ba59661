''' <summary>
''' Presents a fixed catalogue of predefined report views as a two-level tree and returns the user's
''' pick through SelectedViewKey. Loading the form fills the tree via InitializeReports. The Load
''' button or a double-click then copies the chosen node's Name into SelectedViewKey and closes the
''' form, while Cancel sets it to empty. Callers read the field after the form closes, so the key
''' strings assigned in InitializeReports are the exact values the caller receives.
''' </summary>
Public Class frmPredefinedViews

    ''' <summary>
    ''' Holds the chosen leaf node's key after the dialog closes. It is empty after Cancel, and
    ''' Nothing if neither button ran.
    ''' </summary>
    Public SelectedViewKey As String
    

    ''' <summary>
    ''' Rebuilds the tree from scratch: six folder nodes with an empty key each hold leaf nodes
    ''' whose key is the folder caption followed by a running number. For example, "Cases" plus 9
    ''' gives "Cases9" for "Cases - Cost". That key becomes the node's Name, which the buttons below
    ''' hand back.
    ''' </summary>
    Public Sub InitializeReports()
        ' Any runtime error jumps to label E, and the numeric labels before each step let Erl
        ' report the last one reached, so a failure while adding "Cases3" reports 260.
        On Error GoTo E

100:
        Dim ok As TreeNode
110:
        With tvReports
120:
            ' Clearing first keeps a second call, such as another Load, from duplicating every
            ' folder and report.
            .Nodes.Clear()
130:

140:
            ' This Add overload sets only the folder's image key, while each leaf passes "report"
            ' as both its image and its selected image.
            ok = .Nodes.Add("", "Assets", "folder")
150:
            ok.Nodes.Add("Assets1", "Assets - Time Spent (hrs)", "report", "report")
160:
            ok.Nodes.Add("Assets2", "Assets - Time Spent (mins)", "report", "report")
170:
            ok.Nodes.Add("Assets3", "Assets - Average Time Spent (hrs)", "report", "report")
180:
            ok.Nodes.Add("Assets4", "Assets - Average Time Spent (mins)", "report", "report")
190:
            ok.Nodes.Add("Assets5", "Assets - Cases", "report", "report")
200:
            ok.Nodes.Add("Assets6", "Assets - Cost", "report", "report")

230:
            ok = .Nodes.Add("", "Cases", "folder")
240:
            ok.Nodes.Add("Cases1", "Origin - Cases", "report", "report")
250:
            ok.Nodes.Add("Cases2", "Origin - Time Spent (hrs)", "report", "report")
260:
            ok.Nodes.Add("Cases3", "Author - Cases", "report", "report")
270:
            ok.Nodes.Add("Cases4", "Closed - Cases", "report", "report")
280:
            ok.Nodes.Add("Cases5", "Status - Cases", "report", "report")
290:
            ok.Nodes.Add("Cases6", "Status - Time Spent (mins)", "report", "report")
300:
            ok.Nodes.Add("Cases7", "Importance - Cases", "report", "report")
310:
            ok.Nodes.Add("Cases8", "Importance - Time Spent (mins)", "report", "report")
320:
            ok.Nodes.Add("Cases9", "Cases - Cost", "report", "report")
330:
            ok.Nodes.Add("Cases10", "Cases - Service Level", "report", "report")

360:
            ok = .Nodes.Add("", "Callers", "folder")
370:
            ok.Nodes.Add("Callers1", "Callers - Time Spent (hrs)", "report", "report")
380:
            ok.Nodes.Add("Callers2", "Callers - Average Time Spent (hrs)", "report", "report")
390:
            ok.Nodes.Add("Callers3", "Callers - Time Spent (mins)", "report", "report")
400:
            ok.Nodes.Add("Callers4", "Callers - Average Time Spent (mins)", "report", "report")
410:
            ok.Nodes.Add("Callers5", "Callers - Cases", "report", "report")
420:
            ok.Nodes.Add("Callers6", "Callers - Cost", "report", "report")

440:
            ok = .Nodes.Add("", "Date/Time", "folder")
450:
            ok.Nodes.Add("Date/Time1", "Created Date - Cases", "report", "report")
460:
            ok.Nodes.Add("Date/Time2", "Due Date - Cases", "report", "report")
470:
            ok.Nodes.Add("Date/Time3", "Closed Date - Cases", "report", "report")
480:
            ok.Nodes.Add("Date/Time4", "Closed Date - Cost", "report", "report")
490:
            ok.Nodes.Add("Date/Time5", "Closed Date - Time Spent (hrs)", "report", "report")
500:
            ok.Nodes.Add("Date/Time6", "Closed Date - Time Spent (mins)", "report", "report")
510:
            ok.Nodes.Add("Date/Time7", "Closed Date - Average Time Spent (hrs)", "report", "report")
520:
            ok.Nodes.Add("Date/Time8", "Closed Date - Average Time Spent (mins)", "report", "report")

540:
            ok = .Nodes.Add("", "Problems", "folder")
550:
            ok.Nodes.Add("Problems1", "Problems - Time Spents (hrs)", "report", "report")
560:
            ok.Nodes.Add("Problems2", "Problems - Time Spents (mins)", "report", "report")
570:
            ok.Nodes.Add("Problems3", "Problems - Cases", "report", "report")
580:
            ok.Nodes.Add("Problems4", "Problems - Cost", "report", "report")
590:
            ok.Nodes.Add("Problems5", "Problems - Average Time Spent (hrs)", "report", "report")
600:
            ok.Nodes.Add("Problems6", "Problems - Average Time Spent (mins)", "report", "report")

610:
            ok = .Nodes.Add("", "Technicians", "folder")
620:
            ok.Nodes.Add("Technicians1", "Technicians - Cases", "report", "report")
630:
            ok.Nodes.Add("Technicians2", "Technicians - Cost", "report", "report")
640:
            ok.Nodes.Add("Technicians3", "Technicians - Time Spent (hrs)", "report", "report")
650:
            ok.Nodes.Add("Technicians4", "Technicians - Time Spent (mins)", "report", "report")
660:
            ok.Nodes.Add("Technicians5", "Technicians - Average Time Spent (hrs)", "report", "report")
670:
            ok.Nodes.Add("Technicians6", "Technicians - Average Time Spent (mins)", "report", "report")

            ' Expands every folder so all reports are visible as soon as the form opens.
            tvReports.ExpandAll()
        End With


        ' Exit Sub stops normal flow from falling into the handler below.
        Exit Sub
E:
        ' Erl gives the numbered label of the failing step, and the handler receives it together
        ' with the error text and number.
        subGlobalErrorHandler(Err.Description, Err.Number, Erl, "fPredefinedReports.InitializeReports")
    End Sub

    Private Sub frmPredefinedViews_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        InitializeReports()

    End Sub

    Private Sub cmdLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoad.Click

        If tvReports.SelectedNode IsNot Nothing Then
            ' Only leaves are accepted here: a folder has children, so pressing Load on one does
            ' nothing and the form stays open.
            If tvReports.SelectedNode.Nodes.Count = 0 Then
                Me.Visible = False
                SelectedViewKey = tvReports.SelectedNode.Name
                ' Closes, so the main window takes input again; the caller still reads SelectedViewKey.
                Me.Close()
            End If
        End If

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        SelectedViewKey = ""
        Me.Close()

    End Sub

    Private Sub tvReports_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvReports.DoubleClick

        ' Double-clicking a report gives the same result as selecting it and pressing Load.
        If tvReports.SelectedNode IsNot Nothing Then
            Me.Visible = False
            SelectedViewKey = tvReports.SelectedNode.Name
            Me.Close()
        End If

    End Sub
End Class
