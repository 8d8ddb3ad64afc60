''' <summary>
''' A dialog for choosing which document types are exported, currently only for AP. The caller
''' passes the current selection as comma-separated IDs and then reads ClickCancel and
''' SelectDocumentType after the form closes. On load, the form sets its captions and fills a
''' checked list view from ExportDataSQL.ListDocumentType, pre-checking the IDs that were passed in.
''' Submit rebuilds the comma-separated string from the checked rows.
''' </summary>
Friend Class frmSetExportDocument

    Public Enum SetExportDocumentFor
        ForAP
    End Enum

    Private _selExportFor As SetExportDocumentFor

    Private _selDocType As String

    Private _clickCancel As Boolean

    Private dtDocumentType As DataTable
    Private Const POS_DOCUMENTTYPE As Integer = 1


    Public ReadOnly Property ClickCancel() As Boolean
        Get

            Return _clickCancel

        End Get
    End Property


    Public ReadOnly Property SelectDocumentType() As String
        Get

            Return _selDocType

        End Get
    End Property

    Public Sub New(ByVal selDocType As String, ByVal setExportFor As SetExportDocumentFor)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MyBase.BackColor = Color.Lavender

        _selDocType = selDocType
        _selExportFor = setExportFor

    End Sub
    Private Sub frmSetExportDocument_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set to True at load so that closing the window any way other than Submit reports a
        ' cancel.
        _clickCancel = True

        Select Case _selExportFor
            Case SetExportDocumentFor.ForAP

                lblHeader.Text = "Select Document Type For Export To AP"
                Me.Text = "Export Document For AP Setting"

        End Select

        InitialDocumentTypeForExport()

    End Sub

    Private Sub InitialDocumentTypeForExport()

        Dim i As Integer
        Dim selDocType() As String
        Dim a As Integer
        Dim isSelected As Boolean
        Dim displayName As String

        dtDocumentType = ExportDataSQL.ListDocumentType(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn)

        For i = 0 To dtDocumentType.Rows.Count - 1

            If i = dtDocumentType.Rows.Count Then Exit For

            Select Case _selExportFor

                Case SetExportDocumentFor.ForAP
                    ' For AP, types 2 and 39 are always kept, and any other type stays only when
                    ' IsAddReduceDoc is nonzero.
                    Select Case dtDocumentType.Rows(i)("DocumentTypeID")
                        Case 2, 39

                            'default for export ap
                        Case Else

                            If dtDocumentType.Rows(i)("IsAddReduceDoc") = 0 Then
                                ' Removing shifts the next row into index i, so i is stepped back
                                ' to examine it again. The loop limit was fixed at the starting
                                ' count, so the check at the top of the loop ends it once i
                                ' reaches the shrunken count.
                                dtDocumentType.Rows.RemoveAt(i)
                                i = i - 1
                            End If
                    End Select

            End Select

        Next

        ' Each piece that isn't numeric becomes 0, so the CInt comparison below can't throw on it.
        selDocType = Split(_selDocType, ",")

        'initial selected doctype
        For i = 0 To selDocType.Length - 1
            If Not IsNumeric(selDocType(i)) Then
                selDocType(i) = 0
            End If
        Next

        'setting doc export 
        lvwDocumentType.Items.Clear()

        ' List items are added in table-row order, so item index i matches row i; cmdSubmit_Click
        ' depends on this.
        For i = 0 To dtDocumentType.Rows.Count - 1

            isSelected = False
            For a = 0 To selDocType.Length - 1

                If dtDocumentType.Rows(i)("DocumentTypeID") = CInt(selDocType(a)) Then

                    isSelected = True
                    Exit For

                End If
            Next

            ' The label shows the type's name followed by its ID, for example "Name(2)".
            displayName = dtDocumentType.Rows(i)("DocumentTypeName") & "(" & dtDocumentType.Rows(i)("DocumentTypeID") & ")"

            InsertIntoListview(displayName, isSelected)

        Next


    End Sub

    Private Sub InsertIntoListview(ByVal displayDocType As String, ByVal isSelected As Boolean)

        Dim lvwI As New ListViewItem

        ' The item's own text stays empty, so the name goes in the second column next to the check
        ' box.
        lvwI.SubItems.Add(displayDocType)
        lvwI.Checked = isSelected

        lvwDocumentType.Items.Add(lvwI)

    End Sub

    Private Sub cmdSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSubmit.Click

        Dim i As Integer
        Dim selDoc As String

        selDoc = ""
        For i = 0 To lvwDocumentType.Items.Count - 1

            If lvwDocumentType.Items(i).Checked Then
                ' The ID is read from the table row at the same index as the checked item. For
                ' example, checking rows with IDs 2 and 39 builds "2, 39, ".
                selDoc = selDoc & dtDocumentType.Rows(i)("DocumentTypeID") & ", "
            End If

        Next

        ' Removes the trailing ", " so that "2, 39, " becomes "2, 39". If nothing is checked, the
        ' result stays empty.
        If selDoc <> "" Then selDoc = Mid(selDoc, 1, Len(selDoc) - 2)
        _selDocType = selDoc

        ' The selection is stored before this flag is cleared, so the caller reads the new value
        ' only after a Submit.
        _clickCancel = False
        Me.Close()

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        _clickCancel = True
        Me.Close()
    End Sub

End Class
