''' <summary>
''' Signature of DAQueryBase.ParameterEvent handlers.
''' </summary>
Public Delegate Sub ParameterEventHandler(ByVal sender As Object, ByVal e As ParamEventArgs)

''' <summary>
''' Carries a DAQueryBase.ParameterEvent; the event hands on nothing more.
''' </summary>
Public Class ParamEventArgs
    Inherits EventArgs
End Class
