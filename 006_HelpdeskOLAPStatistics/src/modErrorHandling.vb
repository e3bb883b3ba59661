' Shows runtime errors in a report dialog and can open an Outlook mail draft that carries a
' report. subGlobalErrorHandler builds the report text from the caller's values plus the current
' error source and OS version, then shows it modally in frmErrorReport. subOpenEmail first calls
' subGetOutlook, which finds or starts Outlook and keeps the late-bound instance in the module
' field oua. It then creates a draft addressed to the support mailbox, saves it and displays it.
' OutlookVersion returns an empty string until that field is set.
Option Explicit On

Imports System.Windows.Forms


Module modErrorHandling
    Public strErrorMessage As String
    ''' <summary>
    ''' Late-bound Outlook application shared by the routines here; once set, it is reused instead
    ''' of being looked up again.
    ''' </summary>
    Dim oua As Object

    ' Set up the global error handler
    Public Sub subGlobalErrorHandler(ByVal strErrorDescription As String, ByVal intErrorNumber As Long, _
                                 ByVal intErrorLine As Integer, ByVal strSubRoutine As String)
        ' Err.Source is read first because any On Error statement clears the Err object, and
        ' callers pass the description and number as arguments for the same reason.
        Dim strSource As String = Err.Source
        On Error GoTo ErrorHandler
        Err.Clear()
        ' Set up the error report message
        Dim strError As String = "At Line: " & intErrorLine & vbNewLine & _
        "In Function: " & strSubRoutine & vbNewLine & _
        "Source: " & strSource & vbNewLine & _
        "Exception Number: " & intErrorNumber & vbNewLine & _
        "Exception Description: " & strErrorDescription & vbNewLine & _
        "OS:" & My.Computer.Info.OSVersion & " (" & My.Computer.Info.OSPlatform & ")" & vbNewLine & vbNewLine

        ' The default form instance is filled and shown modally, so the caller waits until the
        ' report window closes.
        With My.Forms.frmErrorReport
            ' Fill the form up with stuff

            .lblBuild.Text = "Build " & fncAppVersion()
            .txtReport.Text = strError

            ' Show the form
            .ShowDialog()
        End With

ExitHandler:
        Exit Sub

ErrorHandler:
        ' A failure while reporting is cleared and the routine just exits, so reporting cannot
        ' raise a second error.
        Err.Clear()
        Resume ExitHandler
    End Sub


    Public Sub subOpenEmail(ByVal strToSend As String)
        ' With Resume Next, each failing Outlook call is skipped, and Err.Number is tested after
        ' Display to show whether any step failed.
        On Error Resume Next

        subGetOutlook()

        Dim oMailItem As Object

        ' Without an Outlook instance, this routine sends nothing and shows no message.
        If Not oua Is Nothing Then
            '11180:
            oMailItem = oua.CreateItem(0)
            '11190:
            With oMailItem
                '11200:
                .To = "errors@support.example"
                '11210:
                .Subject = "Exception: Helpdesk Statistics " & fncAppVersion()
                '11220:
                .Body = strToSend
                On Error Resume Next
                .Save()
                '11230:
                .Display()

            End With

            '11250:
            oMailItem = Nothing

            '11270:
            If Err.Number <> 0 Then     '  could not use OutLook to send the message by return email
                '11280:
                MsgBox("Failed to send error email using MS Outlook!", MsgBoxStyle.Critical, "Helpdesk Statistics")
            End If
            ' Clearing keeps this error from reaching later code.
            Err.Clear()
        End If

        oMailItem = Nothing

    End Sub

    Public Function fncAppVersion() As String
        Return Application.ProductVersion
    End Function
    Public Function OutlookVersion() As String
        Dim strResult As String = ""

        If Not oua Is Nothing Then
            strResult = oua.version
        End If
        Return strResult
    End Function


    ''' <summary>
    ''' Tries a running Outlook first, then creates one with versioned program IDs from newest to
    ''' oldest, and finally the version-independent one. Resume Next leaves oua as Nothing after
    ''' each failed attempt, so the next one is tried. When Outlook has no active explorer window,
    ''' one is added on a default MAPI folder if none exists, and the first explorer is activated.
    ''' </summary>
    Public Sub subGetOutlook()
        On Error Resume Next

        '980:
        strErrorMessage = "Attempting to start MS Outlook 2000 or later"

        '990:
        If oua Is Nothing Then
            '1000:
            oua = GetObject(, "Outlook.Application")

            '1030:
            If oua Is Nothing Then
                oua = CreateObject("Outlook.Application.12") ' is office 2007

                '1035:
                If oua Is Nothing Then
                    '1040:        
                    oua = CreateObject("Outlook.Application.11") ' is office 2003

                    '1050:
                    If oua Is Nothing Then
                        '1060:
                        oua = CreateObject("Outlook.Application.10") ' is Office XP

                        '1070:
                        If oua Is Nothing Then
                            '1080:
                            oua = CreateObject("Outlook.Application.9") ' is Office 2000

                            If oua Is Nothing Then
                                '1090:
                                oua = CreateObject("Outlook.Application")

                                If oua Is Nothing Then
                                    ' Shown only when every attempt has failed.
                                    MsgBox("Please start Outlook manually before you execute this application!", MsgBoxStyle.OkOnly)

                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        '1130:
        If Not oua Is Nothing Then
            '1210:
            If oua.ActiveExplorer Is Nothing Then
                '1220:
                If oua.Explorers.Count = 0 Then
                    '1230:
                    oua.Explorers.Add(oua.GetNamespace("MAPI").GetDefaultFolder(6))
                End If

                '1250:
                oua.Explorers.Item(1).Activate()

            End If
            '1280:

            Err.Clear()

        End If

    End Sub


End Module
