''' <summary>
''' Contract with a single parameterless Refresh sub; implementing types define all its behavior.
''' </summary>
Friend Interface IRefreshable
    Sub Refresh()
End Interface
