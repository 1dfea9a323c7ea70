' Stand-in for Microsoft Outlook's interop library: there is no Outlook here, so a new mail item is shown
' in a plain window (recipient, subject, attachments and body) instead of Outlook's editor.
Imports System.Windows.Forms

Namespace Microsoft.Office.Interop.Outlook
    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Enum OlAttachmentType
        olByValue = 1
        olEmbeddeditem = 5
    End Enum

    Public Class Application
        ''' <summary>
        ''' ItemType is ignored here, unlike Outlook, which creates an item of the type asked for.
        ''' </summary>
        Public Function CreateItem(ItemType As OlItemType) As Object
            Return New MailItem
        End Function
    End Class

    Public Class Attachments
        Inherits List(Of String)

        ''' <summary>
        ''' Type and Position are ignored and only a label is kept, unlike Outlook, which uses both
        ''' to attach the item.
        ''' </summary>
        Public Overloads Sub Add(Source As String, Type As OlAttachmentType, Position As Integer, DisplayName As String)
            MyBase.Add(If(String.IsNullOrEmpty(DisplayName), Source, DisplayName & " (" & Source & ")"))
        End Sub
    End Class

    Public Class MailItem
        Public Property Subject As String = ""
        Public Property [To] As String = ""
        Public Property CC As String = ""
        Public Property BCC As String = ""
        Public Property HTMLBody As String = ""
        Public ReadOnly Property Attachments As New Attachments

        Public Sub Display()
            Dim frm As New Form With {.Text = Subject, .Width = 600, .Height = 400, .StartPosition = FormStartPosition.CenterScreen}
            frm.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both,
                .Text = "To: " & [To] & vbCrLf & "CC: " & CC & vbCrLf & "BCC: " & BCC & vbCrLf & "Subject: " & Subject & vbCrLf & "Attachments: " & String.Join(", ", Attachments) & vbCrLf & vbCrLf & HTMLBody})
            frm.Show()
        End Sub
    End Class
End Namespace
