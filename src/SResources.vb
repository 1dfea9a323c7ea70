Imports System.ComponentModel
Imports LORSAZO.WCFReference
Imports LORSAZO.Model.Utility

''' <summary>
''' Holds the resources received as service response to avoid multiple calls to the database through remoted calls
''' </summary>
''' <history created="20160126">Created</history>
Public Class SResources

#Region "Properties"

    Private _Resources As List(Of LORSAZO.Model.Utility.Resource)
    Public Property Resources As List(Of LORSAZO.Model.Utility.Resource)
        Get
            Return _Resources
        End Get
        Set(value As List(Of LORSAZO.Model.Utility.Resource))
            _Resources = value
        End Set
    End Property

#End Region


#Region "Methods"

    Public Sub GetAllResources()
        ' Without a current language, the previous Resources list is kept unchanged.
        If CurrentLanguage Is Nothing Then
            Exit Sub
        End If

        Using wcf As New WCFServiceProvider
            Resources = wcf.channel.ResourceListMini(CurrentLanguage.LanguageId)
        End Using
    End Sub

    Public Shared Sub SetCurrentLanguage(LangId As Integer)
        'Language is set in public module
        Using wcf As New WCFServiceProvider
            CurrentLanguage = wcf.channel.LanguageRow(LangId)
        End Using
        'Language id is used here, so that we have something similar to the resources table and the verification
        'of chnages can happen without touching the server
        Language = LangId
    End Sub

    ''' <summary>
    ''' Resources must have been loaded by GetAllResources first. Concat is appended to either the
    ''' stored or the generated text.
    ''' </summary>
    Public Function GetRes(ResKey As String, Optional Concat As String = "") As String
        If Resources.Exists(Function(x) x.ResKey = ResKey) Then
            Return Resources.Find(Function(x) x.ResKey = ResKey).ResValue + Concat
        Else
            ' The generated text is saved but not added to Resources, so each later call for the
            ' same missing key saves it again.
            Dim newVal As String = SplitString(ResKey)
            Dim newRes As New BindingList(Of Resource) From {
            New Resource() With {.ResId = -1, .ResKey = ResKey, .ResValue = newVal, .HasChanged = True}
        }
            Using wcf As New WCFServiceProvider
                wcf.channel.ResourceSave(newRes)
            End Using
            Return newVal + Concat
        End If
    End Function

#End Region

End Class
