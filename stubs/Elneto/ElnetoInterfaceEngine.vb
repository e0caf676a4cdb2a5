' Stand-in for the host's ElnetoInterfaceEngine: the interface through which the host drives a module's
' settings panel, and the engine through which a panel talks to its running module.
Namespace ElnetoInterfaceEngine

    Public Interface IModulePropAPI
        WriteOnly Property Enabled As Boolean
        ReadOnly Property Dirty As Boolean
        Sub SetHost(ByRef theHost As Object)
        Sub Apply()
        Sub LoadValues()
        Function SendPropMessage(ByRef theMessage As String, ByRef theData As String) As String
    End Interface

    Public Interface IEngineAPI
        Sub YSSendMessageToModule(moduleSection As String, message As String)
    End Interface

End Namespace
