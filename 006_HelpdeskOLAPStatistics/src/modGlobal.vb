' Holds the shared constants and the string and folder helpers used across the program.
' GetViewsFolder and GetSettingsFolder both build a path under the user's Documents folder plus
' "Helpdesk Reports". Each creates any missing level and returns the path with a trailing
' backslash. fncGetFileName supplies the list text in the views form. The folder helpers send
' failures to subGlobalErrorHandler, while the string helpers use Resume Next and return whatever
' they assigned before any error.
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Module modGlobal

#Region "Global Variables"
    Public strProductCode As String

    ''' <summary>
    ''' Separators for text built as rows of semicolon-delimited columns.
    ''' </summary>
    Public Const COLUMN_SEPARATOR As String = ";"
    Public Const ROW_SEPARATOR As String = vbNewLine

    Public Const STRPRODUCTNAME As String = "Helpdesk Statistics"
    Public Const STRPRODUCTFOLDER As String = "Helpdesk Reports"
    ''' <summary>
    ''' File names for the saved grid and chart layouts, kept apart from the view files.
    ''' </summary>
    Public Const CONT_GRID_UI_SETTINGS_FILE As String = "GridUISettings.uinterface"
    Public Const CONT_CHART_UI_SETTINGS_FILE As String = "ChartUISettings.uinterface"

#End Region

#Region "Code to change"

    Public Const CONST_SCO As String = "SCO"
    Public Const CONST_SCOSU As String = "SCOSU"
    Public Const CONST_SCO_DLL_NAME As String = "TeamHelpdeskManager.dll"
    Public Const CONST_SCO_CLIENT_DLL_NAME As String = "TeamHelpdeskClient.dll"
    Public Const CONST_SCOSU_DLL_NAME As String = "PersonalHelpdesk.dll"

#End Region

#Region "Miscellaneous Functions/Subs"

    ''' <summary>
    ''' Removes at most one trailing slash of either kind: "C:\Docs\\" becomes "C:\Docs\", and an
    ''' empty string comes back empty.
    ''' </summary>
    Public Function fncClearEndSlash(ByVal strPath As String) As String
        On Error Resume Next

        '2100:
        If Right(strPath, 1) = "/" Or Right(strPath, 1) = "\" Then
            '2110:
            fncClearEndSlash = Left(strPath, Len(strPath) - 1)
        Else
            '2130:
            fncClearEndSlash = strPath
        End If

        Err.Clear()
    End Function
    ''' <summary>
    ''' Walks from the last character backwards to the nearest "\" or "/" and returns the text after
    ''' it. For example, "C:\a\b.txt" gives "b.txt", and a path ending in a separator gives "". If
    ''' there is no separator, the function value is never assigned, so the result is Nothing.
    ''' </summary>
    Public Function fncGetFileName(ByVal strLocation As String) As String
        On Error Resume Next

        Dim i As Object

        For i = Len(strLocation) To 1 Step -1
            If Mid(strLocation, i, 1) = "\" Or Mid(strLocation, i, 1) = "/" Then
                fncGetFileName = Mid(strLocation, i + 1)
                Exit For
            End If
        Next

        Err.Clear()
    End Function
    ''' <summary>
    ''' Cuts at the last dot anywhere in the string and keeps any folder part. For example,
    ''' "C:\v\report.olapreport" gives "C:\v\report", and a string without a dot is returned
    ''' unchanged.
    ''' </summary>
    Public Function fncGetFileNameWithoutExtension(ByVal strLocation As String) As String
        On Error Resume Next
        Dim PointPos As Integer = 0
        PointPos = InStrRev(strLocation, ".")
        If PointPos > 0 Then
            Dim strResult As String = Left(strLocation, PointPos - 1)
            fncGetFileNameWithoutExtension = strResult
        Else
            fncGetFileNameWithoutExtension = strLocation
        End If
        Err.Clear()
    End Function
    ''' <summary>
    ''' Creates the product folder before its Views subfolder, because each level must exist before
    ''' the next is added.
    ''' </summary>
    Public Function GetViewsFolder() As String
        Dim strResult As String = ""

        On Error GoTo ErrorHandler

        '300:
        strResult = fncClearEndSlash(My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\" & STRPRODUCTFOLDER & "\"
        '310:
        If Not My.Computer.FileSystem.DirectoryExists(strResult) Then
            My.Computer.FileSystem.CreateDirectory(strResult)
        End If
        '320:
        strResult += "Views\"
        '330:
        If Not My.Computer.FileSystem.DirectoryExists(strResult) Then
            My.Computer.FileSystem.CreateDirectory(strResult)
        End If
        '340:
        Return strResult

' Any failure is reported under this routine's name instead of being passed on to the caller.
ErrorHandler:
        subGlobalErrorHandler(Err.Description, Err.Number, Erl(), "mGlobal.GetViewsFolder")
    End Function

    ''' <summary>
    ''' Flattens a path into one lowercase name. For example, "C:\Data\Help" becomes "C:_Data_Help",
    ''' then "C__Data_Help", then "c__data_help".
    ''' </summary>
    Public Function EncodeFolderPath(ByVal strPath As String) As String
        Dim strResult As String

        strResult = Replace(strPath, "\", "_")
        strResult = Replace(strResult, ":", "_")
        strResult = LCase(strResult)
        Return strResult
    End Function


    ''' <summary>
    ''' Same two-level build as GetViewsFolder, ending in the Settings subfolder instead.
    ''' </summary>
    Public Function GetSettingsFolder() As String
        Dim strResult As String = ""

        On Error GoTo ErrorHandler

        '300:
        strResult = fncClearEndSlash(My.Computer.FileSystem.SpecialDirectories.MyDocuments) & "\" & STRPRODUCTFOLDER & "\"
        '310:
        If Not My.Computer.FileSystem.DirectoryExists(strResult) Then
            My.Computer.FileSystem.CreateDirectory(strResult)
        End If

        '320:
        strResult += "Settings\"
        '330:
        If Not My.Computer.FileSystem.DirectoryExists(strResult) Then
            ' CreateDirectory runs only when the folder is missing, so repeated calls leave
            ' existing settings untouched.
            My.Computer.FileSystem.CreateDirectory(strResult)
        End If

        '340:
        Return strResult

ErrorHandler:
        ' Failures are reported under this routine's name.
        subGlobalErrorHandler(Err.Description, Err.Number, Erl(), "mGlobal.GetSettingsFolder")
    End Function
#End Region

End Module
