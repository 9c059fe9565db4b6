''' <summary>
''' Declares a class whose only member is an empty constructor marked never to be inlined.
''' </summary>
Friend Class ILLicenseModule

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
    Public Sub New()
    End Sub

End Class
