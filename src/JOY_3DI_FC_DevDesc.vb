''' <summary>
''' Device description of the 3DI controllers, which have no Modbus connection: the same
''' screens, tree and register layout as JOY_MB_FC_DevDesc. frmMain hides the Modbus panel and
''' buttons for it.
''' </summary>
Public Class JOY_3DI_FC_DevDesc
    Inherits JOY_MB_FC_DevDesc

    ''' <summary>
    ''' Makes the given LCID the language the screens work in.
    ''' </summary>
    Public Sub SetWorkingLanguage(ByVal lcid As Integer)
        g_intLanguageLCID = lcid
    End Sub

End Class
