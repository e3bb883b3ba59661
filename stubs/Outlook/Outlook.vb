' Stand-in for the Outlook application that the program reaches with CreateObject/GetObject
' ("Outlook.Application"). There is no COM here: the runtime finds this class by its ProgId.
' A mail item keeps what it is given: Save and Display write it as a text file into the
' Outbox folder under the user's documents.
Imports System.Collections.Generic
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Outlook

    <ProgId("Outlook.Application")>
    Public Class Application
        Public ReadOnly Property Explorers As New Explorers(Me)
        Public Property ActiveExplorer As Explorer

        Public ReadOnly Property Version As String
            Get
                Return "12.0"
            End Get
        End Property

        Public Function GetNamespace(ByVal Type As String) As [NameSpace]
            Return New [NameSpace]()
        End Function

        ''' <summary>Item type 0 is a mail item; no other type is made.</summary>
        Public Function CreateItem(ByVal ItemType As Integer) As MailItem
            If ItemType <> 0 Then Throw New ArgumentException("Only mail items (0) are supported.")
            Return New MailItem()
        End Function
    End Class

    Public Class [NameSpace]
        Public Function GetDefaultFolder(ByVal FolderType As Integer) As MAPIFolder
            Return New MAPIFolder(FolderType)
        End Function
    End Class

    Public Class MAPIFolder
        Public ReadOnly FolderType As Integer
        Public Sub New(ByVal intType As Integer)
            FolderType = intType
        End Sub
    End Class

    Public Class Explorers
        Private ReadOnly oApp As Application
        Private ReadOnly lst As New List(Of Explorer)

        Friend Sub New(ByVal app As Application)
            oApp = app
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return lst.Count
            End Get
        End Property

        ''' <summary>One-based, as in the object model.</summary>
        Public Function Item(ByVal Index As Integer) As Explorer
            Return lst(Index - 1)
        End Function

        Public Function Add(ByVal Folder As MAPIFolder) As Explorer
            Dim e As New Explorer(oApp, Folder)
            lst.Add(e)
            Return e
        End Function
    End Class

    Public Class Explorer
        Private ReadOnly oApp As Application
        Public ReadOnly CurrentFolder As MAPIFolder

        Friend Sub New(ByVal app As Application, ByVal folder As MAPIFolder)
            oApp = app
            CurrentFolder = folder
        End Sub

        Public Sub Activate()
            oApp.ActiveExplorer = Me
        End Sub
    End Class

    Public Class MailItem
        Public Property [To] As String = ""
        Public Property Subject As String = ""
        Public Property Body As String = ""
        Private strFile As String

        ''' <summary>The folder the items are written to.</summary>
        Public Shared ReadOnly Property OutboxFolder As String
            Get
                Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Outbox")
            End Get
        End Property

        Public Sub Save()
            Directory.CreateDirectory(OutboxFolder)
            If strFile Is Nothing Then strFile = Path.Combine(OutboxFolder, DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") & ".txt")
            File.WriteAllText(strFile, "To: " & [To] & vbCrLf & "Subject: " & Subject & vbCrLf & vbCrLf & Body)
        End Sub

        ''' <summary>There is no mail window: the item is kept in the Outbox as by Save.</summary>
        Public Sub Display()
            Save()
        End Sub
    End Class

End Namespace
