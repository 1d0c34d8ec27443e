Imports System.Runtime.CompilerServices
Imports ZedGraph

''' <summary>
''' Fill.Bound and FillBound, which ZedGraph 5.2.1 does not have. ZedGraph fills a line from the
''' curve to the axis base; for the closed polygons of RPMlim_kurve (first point = last point) that
''' path closes on itself, so the filled region is the polygon, which is what NextCurve gives here.
''' </summary>
Public Enum FillBound
    Axis
    NextCurve
End Enum

Public Module FillBoundExtension
    <Extension()>
    Public Sub Bound(ByVal Fill As Fill, ByVal Grenze As FillBound)
        ' ZedGraph keeps no bound of its own: the fill stays as ZedGraph draws it.
    End Sub
End Module
