' Declares an empty My module, compiled only when the project's _MyType is Empty.
#If _MyType = "Empty" Then

Namespace My
    <Global.System.Runtime.CompilerServices.CompilerGlobalScopeAttribute()> _
   Module MyExtensions

   End Module
End Namespace

#End If
