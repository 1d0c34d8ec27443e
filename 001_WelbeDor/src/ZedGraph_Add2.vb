Imports System.Runtime.CompilerServices
Imports ZedGraph

''' <summary>
''' PointPairList.Add2, which the trace and curve screens call and ZedGraph 5.2.1 does not have.
''' </summary>
Public Module ZedGraph_Add2

    ''' <summary>
    ''' Appends the point (x, y) to the list, as Add does.
    ''' </summary>
    <Extension()>
    Public Sub Add2(ByVal Liste As PointPairList, ByVal x As Double, ByVal y As Double)
        Liste.Add(x, y)
    End Sub

End Module
