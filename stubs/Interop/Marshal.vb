' Stand-in for System.Runtime.InteropServices.Marshal, of which the program calls only ReleaseComObject, and only on the
' objects of the Excel stand-in (stubs/Excel). Mono's own ReleaseComObject throws for any object that is not COM. A class
' of this name compiled into the program takes the place of the framework's for the program's code; it is Friend so that
' assemblies referencing the program still see the framework's.
Namespace Global.System.Runtime.InteropServices

    Friend NotInheritable Class Marshal

        ''' <summary>Lets go of a stand-in object. It holds no COM reference, so none is left: returns 0.</summary>
        Public Shared Function ReleaseComObject(o As Object) As Integer
            Return 0
        End Function
    End Class

End Namespace
