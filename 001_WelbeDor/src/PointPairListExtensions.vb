Imports System.Runtime.CompilerServices
Imports ZedGraph

''' <summary>
''' PointPairList.Add2, which ZedGraph 5.2.1 does not have: appends the point (x, y) at the end of
''' the list, like Add(x, y).
''' </summary>
Public Module PointPairListExtensions
    <Extension()>
    Public Sub Add2(ByVal list As PointPairList, ByVal x As Double, ByVal y As Double)
        list.Add(x, y)
    End Sub
End Module
