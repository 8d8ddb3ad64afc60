' Shows the API types read from the database as rows in an XPTable grid, each with a name, a URL
' and an Edit button cell. Loading the form fills both the cached DataTable and the grid. Clicking
' Edit opens a settings dialog for that row. When the dialog is accepted, the new URL is written
' into the DataTable row and the matching grid cell. Both are reached by the same row index, so
' the grid must be built in DataTable order.
Option Explicit On
Option Strict On
Imports POSMySQL

Friend Class frmListAPIURL
    ''' <summary>
    ''' Column indices into each grid row; column 0 holds an empty leading cell, so the data columns
    ''' start at 1.
    ''' </summary>
    Private Const POSITION_APINAME As Integer = 1
    Private Const POSITION_APIURL As Integer = 2
    Private Const POSITION_EDITMAPPING As Integer = 3
    Private dtAPIURL As DataTable

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        BackColor = Color.Lavender
    End Sub

    Private Sub frmListAPIURL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        RefreshAPIURLData()
    End Sub

    Private Sub RefreshAPIURLData()
        xptDisplayMappingAPIURL.TableModel.Rows.Clear()
        ' The DataTable is replaced on every refresh, and the grid rows are cleared first so the
        ' two stay the same length.
        dtAPIURL = ExportDataSQL.GetPMSCMCAPIType(DefaultDBUtil, DefaultConn)

        Dim counter As Integer
        ' Null text fields become empty strings so the CStr calls here and in
        ' EditMappingAPIURLData do not throw on DBNull.
        For counter = 0 To dtAPIURL.Rows.Count - 1
            'Check Null for Custom Field "Description"
            If IsDBNull(dtAPIURL.Rows(counter).Item("Description")) Then dtAPIURL.Rows(counter).Item("Description") = ""

            'Check Null for Custom Field "CallAPIURL"
            If IsDBNull(dtAPIURL.Rows(counter).Item("CallAPIURL")) Then dtAPIURL.Rows(counter).Item("CallAPIURL") = ""

            InsertDataIntoTableListview(CStr(dtAPIURL.Rows(counter).Item("Description")), CStr(dtAPIURL.Rows(counter).Item("CallAPIURL")))
        Next
    End Sub

    Private Sub InsertDataIntoTableListview(ByVal apiName As String, ByVal apiURL As String)
        Dim item As New XPTable.Models.Row
        ' Cells must be added in the order of the POSITION constants, starting with the empty
        ' column 0.
        item.Cells.Add(New XPTable.Models.Cell(""))
        item.Cells.Add(New XPTable.Models.Cell(apiName))
        item.Cells.Add(New XPTable.Models.Cell(apiURL))
        item.Cells.Add(New XPTable.Models.Cell("Edit"))
        xptDisplayMappingAPIURL.TableModel.Rows.Add(item)
    End Sub

    Private Sub EditMappingAPIURLData(ByVal editIndex As Integer)
        Using formAPIURLSetting As New frmAPIURLSetting(CInt(dtAPIURL.Rows(editIndex).Item("APIType")), CStr(dtAPIURL.Rows(editIndex).Item("Description")), CStr(dtAPIURL.Rows(editIndex).Item("CallAPIURL")))

            formAPIURLSetting.ShowDialog()
            ' On cancel, neither the DataTable nor the grid is changed.
            If formAPIURLSetting.ClickCancel Then
                Exit Sub
            End If
            dtAPIURL.Rows(editIndex).Item("CallAPIURL") = formAPIURLSetting.APIURL
            ' The same editIndex works for both tables because rows are added in dtAPIURL order.
            xptDisplayMappingAPIURL.TableModel.Rows(editIndex).Cells(POSITION_APIURL).Text = formAPIURLSetting.APIURL
        End Using
    End Sub

    Private Sub xptDisplayMappingAPIURL_CellButtonClicked(ByVal sender As Object, ByVal e As XPTable.Events.CellButtonEventArgs) Handles xptDisplayMappingAPIURL.CellButtonClicked
        Select Case e.Column
            Case POSITION_EDITMAPPING
                EditMappingAPIURLData(e.Cell.Row.Index)
            ' Clicks in any other column are ignored.
            Case Else
        End Select
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
