' Wraps the Windows Forms file and folder dialogs and simple byte-to-file writes. The browse
' methods go through BrowseFile or BrowseFolder, which return an empty string on cancel; wrappers
' that return a list or an image turn that into Nothing. DownloadFile chains SaveDialog, the
' private DownloadFileToPath and an optional open of the saved file, so a cancelled dialog writes
' nothing. OpenFile instead writes to the temp folder and opens the file at once.
Imports System.IO
Imports System.Windows.Forms

Public Class FilesHelper

    Public Shared Function BrowseFolder() As String
        Dim dlg As New FolderBrowserDialog

        dlg.ShowNewFolderButton = True

        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then Return dlg.SelectedPath Else Return ""
    End Function

    ''' <summary>
    ''' Returns Nothing, not an empty list, when the dialog is cancelled; GetFiles lists only the
    ''' folder's top level, not its subfolders.
    ''' </summary>
    Public Shared Function BrowseFolderFiles() As List(Of String)
        Dim FilesPath As String
        FilesPath = BrowseFolder()
        If FilesPath <> "" Then
            Dim di As New DirectoryInfo(FilesPath)
            Dim result As New List(Of String)
            For Each fi As FileInfo In di.GetFiles()
                result.Add(fi.FullName)
            Next
            Return result
        Else
            Return Nothing
        End If
    End Function

    Public Shared Function BrowseAnyFile() As String
        Dim Filter As String = "Any Files (*.*)|*.*"

        Return BrowseFile(Filter)
    End Function

    Public Shared Function BrowseExcelFile() As String
        ' Filter text is description|pattern pairs separated by bars, here three pairs, with
        ' semicolons joining the patterns within one pair.
        Dim Filter As String = "Excel (*.xlsx,*.xls) | *.xlsx;*.xls |Excel Workbook (*.xlsx) | *.xlsx|Excel 97-2003 Workbook (*.xls) | *.xls"

        Return BrowseFile(Filter)
    End Function

    Public Shared Function BrowseXMLFile() As String
        Dim Filter As String = "XML Files (*.xml)|*.xml"

        Return BrowseFile(Filter)
    End Function

    Public Shared Function BrowseSVGFile() As DevExpress.Utils.Svg.SvgImage
        Dim Filter As String = "SVG Files (*.svg)|*.svg"

        Dim imgPath As String = BrowseFile(Filter)

        If imgPath <> "" Then
            Return DevExpress.Utils.Svg.SvgImage.FromFile(imgPath)
        Else
            Return Nothing
        End If
    End Function

    Public Shared Function BrowseImageFile() As System.Drawing.Image
        Dim Filter As String = "Image Files (*.jpg, *.jpeg, *.png, *.gif)|*.jpg; *.jpeg; *.png; *.gif"

        Dim imgPath As String = BrowseFile(Filter)

        If imgPath <> "" Then
            ' Image.FromFile holds the file open until the returned image is disposed.
            Return System.Drawing.Image.FromFile(imgPath)
        Else
            Return Nothing
        End If
    End Function

    Private Shared Function BrowseFile(ByVal Filter As String) As String
        Dim dlg As New OpenFileDialog()

        dlg.Filter = Filter
        dlg.Multiselect = False
        ' Restoring the current directory matters because ClientSettings opens Settings.xml by a
        ' relative path.
        dlg.RestoreDirectory = True

        If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then Return dlg.FileName Else Return ""
    End Function

    Public Shared Sub OpenFile(ByVal bytes() As Byte, ByVal FileName As String)
        ' GetTempPath ends with a separator, so plain concatenation gives a full path; an existing
        ' temp file with that name is overwritten.
        Dim tempFilesPath As String = String.Format("{0}{1}", Path.GetTempPath, FileName)

        File.WriteAllBytes(tempFilesPath, bytes)
        System.Diagnostics.Process.Start(tempFilesPath)
    End Sub

    Public Shared Sub DownloadFile(ByVal bytes() As Byte, ByVal FileName As String, ByVal FileExt As String)
        Dim FullPath As String = SaveDialog(FileName, FileExt)

        If FilesHelper.DownloadFileToPath(bytes, FullPath) Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(Res.GetRes("DocumentSavedSuccessfully") + Chr(13) + Chr(10) + _
                                                           Res.GetRes("DoYouWantToOpen"), Application.ProductName, _
                                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start(FullPath)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Private overload taking a full path; an empty path, as SaveDialog returns on cancel, gives
    ''' False and writes nothing.
    ''' </summary>
    Private Shared Function DownloadFileToPath(ByVal bytes() As Byte, ByVal FullPath As String) As Boolean

        If FullPath <> "" Then
            File.WriteAllBytes(String.Format("{0}", FullPath), bytes)
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function DownloadFileToPath(ByVal bytes() As Byte, ByVal FileName As String, ByVal Path As String) As Boolean
        If Path <> "" Then
            ' The folder and name are joined with a backslash, e.g. Path "C:\Docs" and FileName
            ' "a.pdf" give C:\Docs\a.pdf.
            File.WriteAllBytes(String.Format("{0}\{1}", Path, FileName), bytes)
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function SaveDialog(Optional ByVal FileName As String = "", Optional ByVal FileExt As String = "") As String
        Dim dlg As New SaveFileDialog

        dlg.RestoreDirectory = True

        dlg.FileName = FileName
        dlg.DefaultExt = FileExt
        ' With AddExtension set, a name typed without an extension gets DefaultExt, so FileName
        ' "Report" with FileExt "pdf" saves as Report.pdf.
        dlg.AddExtension = True

        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then Return dlg.FileName Else Return ""

    End Function

End Class
