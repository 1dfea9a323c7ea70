' Writes optional report bytes to a PDF in the temp folder, then opens a new Outlook mail draft
' with subject, recipients and that file attached. The draft is displayed for the user to edit and
' send.
Imports System.Runtime.InteropServices

Public Class SOutlook


    Public Shared Sub OpenNewMessage(ByVal reportBytes As Byte(), Subject As String, Body As String, Optional [To] As String = "",
                                    Optional CC As String = "", Optional BCC As String = "", Optional AttachmentDisplayName As String = "")
		' An empty subject falls back to the attachment's display name.
		If Subject = "" Then
			Subject = AttachmentDisplayName
		End If

		Dim fileName = ""
		If reportBytes IsNot Nothing AndAlso reportBytes.Length > 0 Then
			fileName = System.IO.Path.GetTempPath()
			' Every call uses the same file name in the temp folder.
			Dim fName = "rpt.pdf"
			FilesHelper.DownloadFileToPath(reportBytes, fName, fileName)
			' GetTempPath ends with a directory separator, so appending the name yields the full
			' path.
			fileName += fName
		End If

        Dim item As Microsoft.Office.Interop.Outlook.MailItem
        Dim oApp As New Microsoft.Office.Interop.Outlook.Application()
        item = (CType(oApp.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem), Microsoft.Office.Interop.Outlook.MailItem))
        item.Subject = Subject
        item.To = [To]
        item.CC = CC
        item.BCC = BCC
        ' The file is attached only if it actually exists on disk.
        If fileName <> "" AndAlso System.IO.File.Exists(fileName) Then
            item.Attachments.Add(fileName, Microsoft.Office.Interop.Outlook.OlAttachmentType.olEmbeddeditem, 1, AttachmentDisplayName)

        End If
        item.Display()
        ' Runs after Display, so Body goes in front of whatever HTML Outlook has already put in
        ' the draft, such as a default signature.
        item.HTMLBody = Body & item.HTMLBody


    End Sub
End Class
