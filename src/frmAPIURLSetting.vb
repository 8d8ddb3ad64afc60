''' <summary>
''' Shows an API's name and URL so the user can edit the URL; Submit saves the trimmed URL to the
''' database under the given API type. After the form closes, callers read ClickCancel and APIURL.
''' ClickCancel is set on load, so closing by any route other than Submit counts as a cancel.
''' </summary>
Friend Class frmAPIURLSetting

#Region " Private variable "
    Private _apiType As Integer
    Private _apiName As String
    Private _apiURL As String
    Private _clickCancel As Boolean
#End Region

#Region " Public Property/Function"
    Public ReadOnly Property ClickCancel() As Boolean
        Get
            Return _clickCancel
        End Get
    End Property
    ''' <summary>
    ''' Until Submit succeeds, this returns the URL passed to the constructor.
    ''' </summary>
    Public ReadOnly Property APIURL() As String
        Get
            Return _apiURL
        End Get
    End Property
#End Region

#Region " Constructor Function "
    Public Sub New(ByVal apiType As Integer, ByVal apiName As String, ByVal apiURL As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = Color.Lavender

        _apiType = apiType
        _apiName = apiName
        _apiURL = apiURL

    End Sub
#End Region

#Region " Private Function "
    Private Sub frmAPIURLSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        _clickCancel = True
        Call InitialAPIURL()
        txtAPIURL.Select()
    End Sub
    Private Sub InitialAPIURL()
        txtAPIName.Text = _apiName
        txtAPIURL.Text = _apiURL
    End Sub
    Private Sub cmdSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSubmit.Click
        ' The save runs first, so if it throws, the later lines are skipped: APIURL keeps its old
        ' value and ClickCancel stays true.
        ExportDataSQL.UpdatePMSCMCAPIURL(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn, _apiType, Trim(txtAPIURL.Text))
        _apiURL = Trim(txtAPIURL.Text)
        _clickCancel = False
        Me.Close()
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        _clickCancel = True
        Me.Close()
    End Sub
#End Region

End Class
