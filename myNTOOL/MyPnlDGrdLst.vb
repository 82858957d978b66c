Namespace Global.myNTOOL.imsTools
    ''' <summary>Which database a list panel reads; SetHelpPath sets DbSourcePath from it. The
    ''' designers' names are aliases: servtax.mdb panels ServTax (4), STAXMAST.mdb Assessment,
    ''' staxyear.mdb STaxYear.</summary>
    Public Enum DbSrcTy
        Master = 1
        Assessment = 2
        STaxYear = 3
        ServTax = 4
        MsAccess = ServTax
        mdbtab = ServTax
        mDAT = ServTax
        MDBFile = Assessment
        AccessDB = STaxYear
        OleDb_DB = Assessment
        Access = Assessment
    End Enum

    ''' <summary>The list panel of a master screen: its grid is filled from DbTableName by
    ''' ToolModule.SetDllGridFld.</summary>
    Public Class MyPnlDGrdLst
        Inherits Panel

        Public Property BtnPrnt As Button
        Public Property BtnQry As Button
        Public Property DGrdLst As DataGridView
        Public Property TxtSearch As TextBox
        Public Property DbFieldNames As String()
        Public Property DbSourceFile As String
        Public Property DbSourcePath As String
        Public Property DbSourceType As DbSrcTy
        Public Property DbTableName As String
        Public Property DesignChngOn As Boolean
        Public Property SetDbFldToQry As Boolean
    End Class
End Namespace
