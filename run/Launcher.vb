''' <summary>
''' Stands in for the company's menu program: sets the session values from the command line
''' (connection string, user id, access string, company, branch) and opens the form.
''' </summary>
Module Launcher

    Sub Main(ByVal args() As String)
        dsnCompType = "MySQL"
        dsnCompStr = args(0)
        sUserId = args(1)
        sAccess = args(2)
        sCompName = args(3)
        sBranCode = args(4)
        sComponentPath = IO.Path.GetDirectoryName(GetType(ICItemCtrl).Assembly.Location)
        Dim frm As New ICItemCtrl
        sMenudesc = frm.Text
        Application.Run(frm)
    End Sub

End Module
