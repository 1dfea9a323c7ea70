''' <summary>
''' Shows the change history of one record, selected by TableName and RefId. Both properties must be
''' set before the form loads, because Load uses them to fetch related child tables and the log
''' entries from the WCF service. Focusing a log row parses its RecordXML into field/value pairs. If
''' the next visible row has the same RecordId, its XML supplies the old values, so each field is
''' marked changed or unchanged. The details grid then shows every field, or only the changed ones
''' when the check box is ticked. Double-clicking a child table opens a nested LogFrm for that table
''' with the same RefId.
''' </summary>
Public Class LogFrm
    Public Property TableName As String
    Public Property RefId As Integer = -1


    ''' <summary>
    ''' Field rows for the focused log entry. The focus handler rebuilds this list, and
    ''' ShowChangesOnly binds it or a filtered view of it.
    ''' </summary>
    Private lst As New List(Of Model.Common.LogAttribute)

    Private Sub LogFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        colModifiedAt.FormatAsDateTime
        ThemeColorsMdl.SetColor(LabelControl1, Model.Common.ThemeColorType.PrimaryForeColor)
        ThemeColorsMdl.SetColor(LabelControl2, Model.Common.ThemeColorType.PrimaryForeColor)

        ThemeColorsMdl.SetColor(colFieldName, Model.Common.ThemeColorType.SecondaryForeColor)
        ThemeColorsMdl.SetColor(chkShowChangesOnly, Model.Common.ThemeColorType.PrimaryForeColor)
        ShowChildrenTables()
        BindData()
    End Sub

    Private Sub BindData()
        Try
            Dim listOfLogs As List(Of Model.Common.Log)
            Using wcf As New WCFReference.WCFServiceProvider
                listOfLogs = wcf.channel.LogList(TableName, RefId)
            End Using
            grdLog.DataSource = listOfLogs
            grdvLog.ExpandAllGroups()
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try
    End Sub

    Private Sub ShowChildrenTables()
        Dim listOfTables As List(Of Model.Common.LogTable)
        Using wcf As New WCFReference.WCFServiceProvider
            listOfTables = wcf.channel.LogTableChildrenList(TableName)
        End Using
        grdChildrenTables.DataSource = listOfTables
        ' The second split panel is shown only when child tables exist; otherwise it keeps its
        ' designer setting.
        If listOfTables.Count > 0 Then
            SplitContainerControl2.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
        End If
    End Sub

    Private Sub grdvLog_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdvLog.FocusedRowChanged
        Try
            ' Group rows carry no Log object, so they are skipped.
            If grdvLog.GetFocusedRow IsNot Nothing AndAlso Not (grdvLog.IsGroupRow(grdvLog.FocusedRowHandle)) Then
                Dim log As Model.Common.Log = grdvLog.GetFocusedRow
                Dim prevLog As Model.Common.Log = Nothing
                ' Visible index of the row below the focused one, or -1 when the focused row is
                ' the last one.
                Dim nextIndex As Integer = grdvLog.GetNextVisibleRow(grdvLog.GetVisibleIndex(grdvLog.FocusedRowHandle))
                If nextIndex <> -1 Then
                    prevLog = grdvLog.GetRow(grdvLog.GetVisibleRowHandle(nextIndex))
                End If

                Dim XMLSource As String = log.RecordXML
                Dim xmlDoc As New System.Xml.Linq.XDocument
                xmlDoc = System.Xml.Linq.XDocument.Parse(XMLSource)
                lst.Clear()

                ' Each child of the root's Rec element becomes one field. HasChanged starts True,
                ' so with no earlier entry to compare against, every field counts as a change.
                For Each el As System.Xml.Linq.XElement In xmlDoc.Root.Element("Rec").Elements
                    Dim attr As New Model.Common.LogAttribute
                    attr.FieldName = el.Name.ToString
                    attr.NewValue = el.Value
                    attr.HasChanged = True
                    lst.Add(attr)

                Next el

                ' The row below counts as the earlier version only when it is for the same record.
                ' For example, if Name was "B" there and is "A" here, HasChanged stays True; equal
                ' values set it False. Fields found only in the earlier XML are ignored, because
                ' FirstOrDefault returns Nothing for them.
                If prevLog IsNot Nothing AndAlso prevLog.RecordId = log.RecordId Then
                    xmlDoc = System.Xml.Linq.XDocument.Parse(prevLog.RecordXML)
                    For Each el As System.Xml.Linq.XElement In xmlDoc.Root.Element("Rec").Elements
                        Dim attr = lst.FirstOrDefault(Function(x) x.FieldName = el.Name.ToString)
                        If attr IsNot Nothing Then
                            attr.OldValue = el.Value
                            attr.HasChanged = attr.OldValue <> attr.NewValue
                        End If

                    Next el

                End If

                ShowChangesOnly()

            End If
        Catch ex As Exception
            SMessage.Show(ex, "")
        End Try

    End Sub

    Private Sub grdChildrenTables_DoubleClick(sender As Object, e As System.EventArgs) Handles grdChildrenTables.DoubleClick
        If grdvChildren.GetFocusedRow IsNot Nothing Then
            Dim table As Model.Common.LogTable = grdvChildren.GetFocusedRow
            Using frm As New LogFrm
                frm.TableName = table.TableName
                ' The nested form shows the child table's log for the same RefId.
                frm.RefId = RefId
                frm.ShowDialog()
            End Using
        End If
    End Sub

    Private Sub chkShowChangesOnly_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkShowChangesOnly.CheckedChanged
        ShowChangesOnly()
    End Sub

    Private Sub ShowChangesOnly()
        grdLogDetails.DataSource = Nothing
        If chkShowChangesOnly.Checked Then
            ' The Where query is deferred, so the grid reads the current contents of lst when it
            ' binds.
            grdLogDetails.DataSource = lst.Where(Function(x) x.HasChanged)

        Else
            grdLogDetails.DataSource = lst

        End If
        grdLogDetails.RefreshDataSource()

    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
