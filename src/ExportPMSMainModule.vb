' Starts the export program by creating the shared database helper, loading the global database
' host and name from an XML file beside the executable, showing the export form modally, and
' closing the shared connection once it returns. The settings routine also writes these globals
' back when called with True.
Imports AMS.Profile
Imports POSMySql

Module ExportPMSMainModule
    Enum ExportERPProgramType
        ManualExportAndSetting = 0
        AutoExportData = 1
    End Enum
    <STAThread()>
    Sub main()
        Dim exportProgramType As ExportERPProgramType = ExportERPProgramType.ManualExportAndSetting
        GlobalVariable.DefaultDBUtil = New POSMySQL.POSControl.CDBUtil
        ' Reads rather than writes, so the globals hold the host and database name before the form
        ' opens.
        UpdateSettingValueIntoXMLOrGetDataFromXML(False)
        Dim ExportToERPApp As frmMainExportDataToPMS

        Select Case exportProgramType
            Case ExportERPProgramType.ManualExportAndSetting
                ExportToERPApp = New frmMainExportDataToPMS
                ExportToERPApp.ShowDialog()
        End Select


        ' Runs after ShowDialog returns, and closes the connection only if one was created.
        If GlobalVariable.DefaultConn IsNot Nothing Then GlobalVariable.DefaultConn.Close()
    End Sub
    Friend Sub UpdateSettingValueIntoXMLOrGetDataFromXML(ByVal bolUpdateToXML As Boolean)
        Dim xml As New Xml
        With xml
            .Name = Application.StartupPath & System.IO.Path.DirectorySeparatorChar & XML_CONFIGFILE
            If bolUpdateToXML Then
                .SetValue(XML_DATABASESETTINGNODENAME, "DBIPAddress", GlobalVariable.DefaultIPAddress)
                .SetValue(XML_DATABASESETTINGNODENAME, "DBName", GlobalVariable.DefaultDBName)
            Else
                GlobalVariable.DefaultIPAddress = Trim(.GetValue(XML_DATABASESETTINGNODENAME, "DBIPAddress", ""))
                GlobalVariable.DefaultDBName = Trim(.GetValue(XML_DATABASESETTINGNODENAME, "DBName", ""))
                ' Values are trimmed first, so a missing, empty or all-space entry falls back to
                ' the default.
                If GlobalVariable.DefaultIPAddress = "" Then GlobalVariable.DefaultIPAddress = "localhost"
                If GlobalVariable.DefaultDBName = "" Then GlobalVariable.DefaultDBName = "pRoMiSe6"
            End If
        End With
    End Sub

End Module
