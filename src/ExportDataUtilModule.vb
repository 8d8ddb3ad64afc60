''' <summary>
''' Writes timestamped entries to a daily log file in a Log folder under the application's startup
''' path, and opens the CMC database connection from settings read through ExportDataSQL.
''' WriteDataLogFile returns False instead of throwing when writing fails. TryToConnectToCMCDatabase
''' stores the connection in GlobalVariable.DefaultConnCMC, or sets it to Nothing when no settings
''' row exists or the connection attempt throws.
''' </summary>
Module ExportDataUtilModule
    Friend Function WriteDataLogFile(ByVal logHeader As String, ByVal logDetail As String) As Boolean
        Dim strPathLog As String, strLogFileName As String
        Dim strDirSeparate As String = System.IO.Path.DirectorySeparatorChar
        Dim invar As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture


        strPathLog = Application.StartupPath + strDirSeparate + "Log"
        If Not IO.Directory.Exists(strPathLog) Then IO.Directory.CreateDirectory(strPathLog)

        ' The invariant ddMMyyyy stamp gives one file per day, named like
        ' ExportDataToERP_Log_ddMMyyyy.txt.
        strLogFileName = "ExportDataToERP_Log_" & Now.ToString("ddMMyyyy", invar) & ".txt"
        strLogFileName = strPathLog + strDirSeparate + strLogFileName

        Try
            ' Append mode creates a missing file and otherwise adds to its end, and
            ' FileShare.Write lets other writers open the file at the same time.
            Dim fs As New IO.FileStream(strLogFileName, IO.FileMode.Append, IO.FileAccess.Write, IO.FileShare.Write)
            Dim sw As New IO.StreamWriter(fs)

            sw.WriteLine(Now.ToString("dd-MM-yyyy HH:mm:ss:fff", invar) & " : " & logHeader)
            ' An empty detail writes only the header line, while a whitespace-only detail writes
            ' the separator without the detail text.
            If logDetail <> "" Then
                If Trim(logDetail) <> "" Then sw.WriteLine(logDetail)
                sw.WriteLine("--------------------------------------------------------------------------------")
            End If

            sw.Close()
            fs.Close()

        Catch e As Exception

            ' Only failures inside the Try return False, so an error while creating the folder is
            ' thrown to the caller.
            Return False
        End Try

        Return True
    End Function


    Friend Sub TryToConnectToCMCDatabase()
        Dim dtbPMSSetting As DataTable = ExportDataSQL.GetPMSCMCSetting(GlobalVariable.DefaultDBUtil, GlobalVariable.DefaultConn)

        If dtbPMSSetting.Rows.Count = 0 Then
            GlobalVariable.DefaultConnCMC = Nothing
        Else
            ' Only the first settings row is used, and any DBNull field becomes an empty string
            ' before EstablishConnection receives it.
            If IsDBNull(dtbPMSSetting.Rows(0)("CMCIPAddress")) Then dtbPMSSetting.Rows(0)("CMCIPAddress") = ""
            If IsDBNull(dtbPMSSetting.Rows(0)("CMCDBName")) Then dtbPMSSetting.Rows(0)("CMCDBName") = ""
            If IsDBNull(dtbPMSSetting.Rows(0)("UserName")) Then dtbPMSSetting.Rows(0)("UserName") = ""
            If IsDBNull(dtbPMSSetting.Rows(0)("Password")) Then dtbPMSSetting.Rows(0)("Password") = ""
            If IsDBNull(dtbPMSSetting.Rows(0)("DBPortNo")) Then dtbPMSSetting.Rows(0)("DBPortNo") = ""

            Try
                GlobalVariable.DefaultConnCMC = GlobalVariable.DefaultDBUtil.EstablishConnection(dtbPMSSetting.Rows(0)("CMCIPAddress"), dtbPMSSetting.Rows(0)("CMCDBName"), _
                                                                                     dtbPMSSetting.Rows(0)("UserName"), dtbPMSSetting.Rows(0)("Password"), dtbPMSSetting.Rows(0)("DBPortNo"))
            Catch ex As Exception
                GlobalVariable.DefaultConnCMC = Nothing
            End Try

        End If
    End Sub
End Module
