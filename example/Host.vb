Imports System.Configuration
Imports System.IO
Imports System.Windows.Forms
Imports GLSALESUNITS_IXDEFEN

'Does the host menu program's part: sets the connection and the session values, then opens the form.
Module Host
    Sub Main()
        Dim settings = ConfigurationManager.AppSettings
        DBFunctions.dsnCompType = settings("dsnCompType")
        DBFunctions.dsnCompStr = settings("dsnCompStr")
        sUserId = settings("sUserId")
        sCompName = settings("sCompName")
        sMenudesc = settings("sMenudesc")
        sFormpara = settings("sFormpara")
        sAccess = settings("sAccess")
        sComponentPath = Path.GetDirectoryName(GetType(GLSalesUnits).Assembly.Location)
        Application.Run(New GLSalesUnits())
    End Sub
End Module
