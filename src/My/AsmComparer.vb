' Orders assemblies by comparing their display-name strings, so lists of loaded assemblies sort
' alphabetically.
Namespace My
Public Class AsmComparer
    Implements IComparer(Of System.Reflection.Assembly)

    Public Function Compare(ByVal x As System.Reflection.Assembly, ByVal y As System.Reflection.Assembly) As Integer Implements System.Collections.Generic.IComparer(Of System.Reflection.Assembly).Compare
        Return String.Compare(x.ToString, y.ToString)
    End Function
End Class
End Namespace
