' Keeps the WCF service URL in the first row of the coSettings table of Settings.xml, read through
' a DataSet. Each call reloads the file; only the WCFServiceURL key is handled, so other keys read
' as an empty string and write the file back unchanged.
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.XmlDocument
Public Class ClientSettings

    Public Shared Function GetValue(ByVal Key As String) As String

        Dim ds As New DataSet

        Try
            ds.ReadXml("Settings.xml")

            Select Case Key
                Case "WCFServiceURL"
                    Return ds.Tables("coSettings").Rows(0)("WCFServiceURL").ToString
            End Select
            Return ""
        Catch ex As Exception
            SMessage.Show(ex)
            Return ""
        Finally
            ds.Dispose()
        End Try
    End Function


    Public Shared Sub SetValue(ByVal Key As String, ByVal Value As String)

        Dim ds As New DataSet

        Try

            ds.ReadXml("Settings.xml")

            Select Case Key
                Case "WCFServiceURL"
                    ds.Tables("coSettings").Rows(0)("WCFServiceURL") = Value
            End Select

            ' The whole DataSet is written back, replacing the file's previous contents.
            ds.WriteXml("Settings.xml")
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ds.Dispose()
        End Try

    End Sub

End Class
