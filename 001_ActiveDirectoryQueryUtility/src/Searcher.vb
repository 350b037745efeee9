Imports System.DirectoryServices
Imports Infragistics.Win.UltraWinTabControl

Public Class Searcher

    Public mySearcher As DirectorySearcher
    Public myTab As UltraTab
    Public FindWhat As ADObjectCategory
    Public IsAdvancedSearch As Boolean = False
    Public AllProps As Boolean = False
    Public AdvSearchProp As String = ""

    Public Event DisposingSearcher(ByVal tab As UltraTab, ByVal search As Searcher)

    Private Sub Searcher_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        System.Windows.Forms.Application.DoEvents()
        Try
            Dim tblResults As DataTable = dsResults.Tables.Add("Results")
            tblResults.Columns.Add("name")
            If AllProps Then
                'an empty list loads every property
                mySearcher.PropertiesToLoad.Clear()
            Else
                For Each prop As String In CommonProperties()
                    tblResults.Columns.Add(prop)
                Next
                If IsAdvancedSearch AndAlso Not tblResults.Columns.Contains(AdvSearchProp) Then
                    tblResults.Columns.Add(AdvSearchProp)
                End If
                For Each col As DataColumn In tblResults.Columns
                    mySearcher.PropertiesToLoad.Add(col.ColumnName)
                Next
            End If

            Dim intCount As Integer = 0
            For Each srch As SearchResult In mySearcher.FindAll
                If intCount < 50 Then
                    Dim row As DataRow = tblResults.NewRow
                    For Each prop As String In srch.Properties.PropertyNames
                        If AllProps AndAlso Not tblResults.Columns.Contains(prop) Then tblResults.Columns.Add(prop)
                        If tblResults.Columns.Contains(prop) Then row(prop) = ValuesToString(srch.Properties(prop))
                    Next
                    tblResults.Rows.Add(row)
                    intCount += 1
                Else
                    MsgBox("Results limited to 50 items on Trial versions")
                    Exit For
                End If
            Next

            'hook up the grid to the datatable
            grdResults.DataSource = dsResults
            grdResults.DataMember = "Results"
            grdResults.DataBind()
            lblCount.Text = "Objects Found: " & intCount
        Catch ex As Exception
            lblCount.Text = "Objects Found: 0"
            MsgBox("An error occurred while searching: " & ex.Message)
        End Try
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' The "Most Common" properties shown besides the name for each kind of object.
    ''' </summary>
    Private Function CommonProperties() As String()
        Select Case FindWhat
            Case ADObjectCategory.Person
                Return New String() {"sAMAccountName", "displayName", "mail", "description"}
            Case ADObjectCategory.Computer, ADObjectCategory.Server, ADObjectCategory.DomainController
                Return New String() {"dNSHostName", "operatingSystem", "operatingSystemServicePack", "description"}
            Case ADObjectCategory.Group, ADObjectCategory.GlobalGroup, ADObjectCategory.LocalGroup
                Return New String() {"sAMAccountName", "description"}
            Case ADObjectCategory.PrintQueue
                Return New String() {"printerName", "serverName", "location", "driverName"}
            Case ADObjectCategory.OrganizationalUnit
                Return New String() {"description", "distinguishedName"}
            Case Else
                Return New String() {"objectClass", "distinguishedName"}
        End Select
    End Function

    Private Function ValuesToString(ByVal values As ResultPropertyValueCollection) As String
        Dim str As String = ""
        For Each value As Object In values
            If str <> "" Then str &= "; "
            If TypeOf value Is Byte() Then
                str &= BitConverter.ToString(value)
            Else
                str &= value.ToString
            End If
        Next
        Return str
    End Function

    Private Sub lblClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblClose.Click
        RaiseEvent DisposingSearcher(myTab, Me)
    End Sub
End Class
