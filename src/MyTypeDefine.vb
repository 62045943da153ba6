Public Module MyTypeDefine
    ''' <summary>
    ''' Image indexes of frmMain.imlICO used by the channel tree.
    ''' </summary>
    Public Enum enmIOPic
        imgCfg = 0
    End Enum
End Module
