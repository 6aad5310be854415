''' <summary>
''' Signature of DAQueryBase.ParameterEvent handlers.
''' </summary>
Public Delegate Sub ParameterEventHandler(ByVal sender As Object, ByVal e As ParamEventArgs)
