''' <summary>
''' Implementers supply a Boolean from IsReady, an untyped Object from GetState, and a parameterless
''' Update.
''' </summary>
Friend Interface IStatusSource
    Function IsReady() As Boolean
    Function GetState() As Object
    Sub Update()
End Interface
