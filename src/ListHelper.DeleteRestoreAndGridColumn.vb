' Client-side list helpers that call the WCF service, each opening its own WCFServiceProvider in a
' Using block. DeleteOrRestoreRecord checks a single record first, asks the user to confirm, then
' sends one delete or restore call per id over a single proxy. Exists forwards a duplicate-value
' check to the service. AddCol appends ListGridColumn descriptors to a caller's list.
Imports DevExpress.XtraEditors
Partial Class ListHelper

    ''' <summary>
    ''' RecordIds is a comma-separated list of integer ids, for example "12,15,20" for three rows.
    ''' CInt throws if any piece is not numeric. The function returns False if validation fails or
    ''' the user answers No.
    ''' </summary>
    Public Shared Function DeleteOrRestoreRecord(ByVal _ListType As Model.Common.ListType, PKColumnName As String, RecordIds As String, _
                                                    RecordDisplay As String, IsDeleted As Boolean, Optional LookupTypeId As Integer = -1) As Boolean
        Dim ValidateMsg As String = ""
        Dim var() As String = RecordIds.Split(","c)
        ' The server pre-check runs only for a single id; multi-row requests rely on the message
        ' returned for each row.
        If var.Length = 1 Then
            'validate delete only one record
            Using wcfProxy As New WCFReference.WCFServiceProvider
                ValidateMsg = wcfProxy.channel.DeleteOrRestoreIsValid(_ListType, CInt(var(0)))
            End Using
            ' An empty message means the record may be changed.
            If ValidateMsg <> "" Then
                XtraMessageBox.Show(ValidateMsg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        End If
        Dim DeleteOrRestoreMsg As String = ""
        If IsDeleted Then
            DeleteOrRestoreMsg = Res.GetRes("DeleteAlert")
        Else
            DeleteOrRestoreMsg = Res.GetRes("RestoreAlert")
        End If
        Dim DeleteOrRestoreMsgDisplay As String
        ' With three ids, the localized alert's placeholder receives "(3) Records"; a single
        ' record uses RecordDisplay instead.
        If var.Length > 1 Then
            DeleteOrRestoreMsgDisplay = String.Format(DeleteOrRestoreMsg, String.Format("({0}) Records", var.Length))
        Else
            DeleteOrRestoreMsgDisplay = String.Format(DeleteOrRestoreMsg, RecordDisplay)
        End If
        If XtraMessageBox.Show(DeleteOrRestoreMsgDisplay, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim RecordIndex As Integer = 0
            Dim IsSuccessChangeRow As Boolean = False
            Dim str As String
            Using wcfProxy As New WCFReference.WCFServiceProvider
                ' ValidateMsg is always empty on entry here. The loop does not stop after a failed
                ' row, so every remaining id is still sent.
                For Each str In var
                    RecordIndex = wcfProxy.channel.DeleteOrRestoreRow(_ListType, LookupTypeId, PKColumnName, CInt(str), ValidateMsg, IsDeleted)
                    If ValidateMsg <> "" Then
                        XtraMessageBox.Show(ValidateMsg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        ' RecordIndex is read as the number of rows changed. Any value other than
                        ' 1, such as 0 or 2, is shown to the user through the DeleteCount or
                        ' RestoreCount format.
                        If RecordIndex <> 1 Then

                            Dim DeleteMsgCount As String = ""
                            If IsDeleted Then
                                DeleteMsgCount = Res.GetRes("DeleteCount")
                            Else
                                DeleteMsgCount = Res.GetRes("RestoreCount")
                            End If
                            XtraMessageBox.Show(String.Format(DeleteMsgCount, RecordIndex), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Else
                            ' This flag is never reset, so a single successful row among several
                            ' makes the function return True.
                            IsSuccessChangeRow = True
                        End If
                    End If
                Next
            End Using
            Return IsSuccessChangeRow
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Makes one round trip; the service's answer is returned unchanged.
    ''' </summary>
    Public Shared Function Exists(ByVal _ListType As Model.Common.ListType, PKColumnName As String, ValidateColumnName As String, ValidateColumnValue As String, CurrentRecordId As Integer) As Boolean
        Dim IsExists As Boolean
        Using wcfProxy As New WCFReference.WCFServiceProvider
            IsExists = wcfProxy.channel.Exists(_ListType, PKColumnName, ValidateColumnName, ValidateColumnValue, CurrentRecordId)
        End Using
        Return IsExists
    End Function

    ''' <summary>
    ''' Private Shared, so it is callable only from within ListHelper. It appends one column per
    ''' call, so the call order sets the column order. Unset options default to a width of -1, Text
    ''' format, visible, and the "LookupName" display member.
    ''' </summary>
    Private Shared Sub AddCol(ByRef lstColumns As List(Of ListGridColumn), FieldName As String, FieldCaption As String, _
                      Optional ByVal IsSearchable As Boolean = False, _
                      Optional ByVal ColWidth As Integer = -1, Optional ByVal FixedWidth As Boolean = False, Optional ByVal ColumnFormat As Model.Common.ColumnFormat = Model.Common.ColumnFormat.Text, _
                      Optional ByVal CustomFormat As String = "", Optional ByVal LookupTyp As LORSAZO.Model.Common.LookupTypeEnum = 0, Optional ByVal ColColor As LORSAZO.Model.Common.ThemeColorType = 0, _
                        Optional ByVal GroupBy As Boolean = False, Optional ByVal ImageListLookup As Boolean = True, Optional ByVal IsVisible As Boolean = True, Optional ByVal LookupDisplayMember As String = "LookupName")

        lstColumns.Add(New ListGridColumn With {.FieldName = FieldName, .FieldCaption = FieldCaption, .IsSearchable = IsSearchable, _
                                            .ColumnWidth = ColWidth, .ColumnFormat = ColumnFormat, .CustomFormat = CustomFormat, .FixedWidth = FixedWidth, _
                                            .LookupTyp = LookupTyp, .ColColor = ColColor, .GroupBy = GroupBy, .ImageListLookup = ImageListLookup, _
                                            .IsVisible = IsVisible, .LookupDisplayMember = LookupDisplayMember})
    End Sub

End Class
''' <summary>
''' Holds the grid column settings built by AddCol. ColumnWidth defaults to 0 here, while AddCol
''' passes -1 unless a width is given.
''' </summary>
Public Class ListGridColumn
    Public Property FieldName As String
    Public Property FieldCaption As String
    Public Property IsSearchable As Boolean = False
    Public Property ColumnWidth As Integer
    Public Property ColumnFormat As Model.Common.ColumnFormat
    Public Property CustomFormat As String
    Public Property FixedWidth As Boolean = False
    Public Property ColColor As LORSAZO.Model.Common.ThemeColorType
    Public Property GroupBy As Boolean
    Public Property LookupTyp As LORSAZO.Model.Common.LookupTypeEnum
    Public Property ImageListLookup As Boolean = True
    Public Property IsVisible As Boolean = True
    Public Property LookupDisplayMember As String = "LookupName"
End Class
