Imports LORSAZO.Model.Common

''' <summary>
''' Treelist Lookup Edit Wrapper Class
''' </summary>
''' <remarks></remarks>
Public Class STreelistLookupEdit

    ''' <summary>
    ''' Fill List of Lookup with <see cref="LookupTypeEnum"/> Type 
    ''' </summary>
    ''' <param name="lst">Lookup Type</param>
    ''' <param name="WithNone">Insert None Item As the first item of the list</param>
    ''' <param name="NoneText">None Item Title</param>
    ''' <remarks></remarks>
    Sub FillLookup(ByVal lst As LookupTypeEnum, Optional ByVal WithNone As Boolean = False, Optional ByVal NoneText As String = "")
        ' Every caller gets the same fixed values for the remaining arguments; only the list type
        ' and the None item vary.
        ddlTreeList.FillLookup(lst, WithNone, NoneText, True, True, -1, -1, "")
    End Sub

    ''' <summary>
    ''' Treelist Lookup Edit Button Click Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ddlTreeList_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ddlTreeList.Properties.ButtonClick
        If (e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete) Then
            ' -1 is the empty value, the same one the designer gives the editor at start.
            ddlTreeList.EditValue = -1
        End If
    End Sub

    ''' <summary>
    ''' Set the Control as Required Field (Colored with Error Background Color when Empty)
    ''' </summary>
    ''' <remarks></remarks>
    Sub SetReqField()
        ddlTreeList.SetReqField()
    End Sub

    ''' <summary>
    ''' Get or Set The Edit Value
    ''' </summary>
    ''' <value>The Edit Value of Type Integer</value>
    ''' <returns>The Edit Value of Type Integer</returns>
    ''' <remarks></remarks>
    Public Property EditValue As Integer
        Get
            ' A designer "-1" string reads as -1, but Nothing reads as 0 and non-numeric text
            ' throws.
            Return CInt(ddlTreeList.EditValue)
        End Get
        Set(value As Integer)
            ddlTreeList.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Ctrl + KeyDown Event Handler
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Event CtrlKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
    ''' <summary>
    ''' Treelist Lookup Edit KeyDown Event Handler (Raises CtrlKeyDown)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ddlTreeList_KeyDown(sender As Object, e As KeyEventArgs) Handles ddlTreeList.KeyDown
        ' Raised for every key, not only Ctrl combinations, so handlers must check e.Control
        ' themselves. The sender is the inner editor, not this control.
        RaiseEvent CtrlKeyDown(sender, e)
    End Sub

End Class
