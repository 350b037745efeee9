Imports System.DirectoryServices

Public Class frmProperties
    Private entry As DirectoryEntry
    Private UserName As String
    Private Password As String

    Public Sub New(ByVal entry As DirectoryEntry, ByVal userName As String, ByVal password As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.entry = entry
        Me.UserName = userName
        Me.Password = password
    End Sub

    Private Sub frmProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtProps As DataTable = dsProperties.Tables("Properties")
        Dim r As DataRow
        Try
            ' With credentials the object is bound again with them; otherwise the entry is read as
            ' it came. Each value of a multi-valued attribute gets its own row.
            If UserName <> "" Then
                entry = New DirectoryEntry(entry.Path, UserName, Password)
            End If
            For Each PropName As String In entry.Properties.PropertyNames
                For Each PropValue As Object In entry.Properties(PropName)
                    r = dtProps.NewRow
                    r.Item("PropertyName") = PropName
                    If TypeOf PropValue Is Byte() Then
                        r.Item("PropertyValue") = BitConverter.ToString(CType(PropValue, Byte()))
                    Else
                        r.Item("PropertyValue") = PropValue.ToString
                    End If
                    dtProps.Rows.Add(r)
                Next
            Next
        Catch ex As Exception
            MsgBox("An error occurred: " & ex.Message)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
