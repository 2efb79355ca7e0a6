' Point geometry helpers for AutoCAD drawings. They cover angle conversion, 3D distance, polar
' offsets in the XY plane and 2D vector angles. GetPointsFromUser prompts for two points, showing
' a rubber-band line from the first while the second is picked, and passes both to
' CalculateDistance.
Imports System.Math
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.ApplicationServices.Core
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Geometry
Imports Autodesk.AutoCAD.Runtime

Public Class Distance

    ''' <summary>
    ''' Cut off at eight decimals, so 180 degrees converts to 3.14159265 rather than Math.PI.
    ''' </summary>
    Private Const pi As Double = 3.14159265

    'Degrees to radians
    '
    Public Function DegreeToRadians(ByVal a As Double) As Double
        DegreeToRadians = (a / 180) * pi
    End Function

    'Get Distance (3d)
    '
    Public Shared Function CalculateDistance(ByVal sp As Point3d, ByVal ep As Point3d) As Double
        Dim x As Double = sp.Coordinate(0) - ep.Coordinate(0)
        Dim y As Double = sp.Coordinate(1) - ep.Coordinate(1)
        Dim z As Double = sp.Coordinate(2) - ep.Coordinate(2)

        ' Squaring the XY root undoes it, so this equals the square root of x²+y²+z²; for example,
        ' (0,0,0) to (3,4,12) gives 13.
        CalculateDistance = ((((x ^ 2.0) + (y ^ 2.0)) ^ 0.5) ^ 2.0 + (z ^ 2.0)) ^ 0.5

    End Function

    'Polar Point function - straight polars
    '
    Public Function PolarPoint(ByVal basepoint As Point3d, ByVal angle As Double, ByVal distance As Double) As Point3d
        ' The angle is in radians from the X axis, and Z is copied unchanged from the base point.
        Dim newpoint As Point3d = New Point3d(basepoint.X + distance * Cos(angle), basepoint.Y + distance * Sin(angle), basepoint.Z)
        PolarPoint = newpoint

    End Function

    'Angle from x axis function
    '
    Public Function AngleFromXAxis(ByVal pt1 As Point2d, ByVal pt2 As Point2d) As Double
        ' Vector2d.Angle is measured counterclockwise from the positive X axis.
        AngleFromXAxis = pt1.GetVectorTo(pt2).Angle
    End Function

    'Get distance between two points (3D)
    '
    Public Shared Function GetPointsFromUser() As String
        Dim doc As Document = Application.DocumentManager.MdiActiveDocument

        Dim ppo As New PromptPointOptions("")
        ppo.Message = vbLf & "Enter the start point of the line: "
        Dim ppr As PromptPointResult = doc.Editor.GetPoint(ppo)

        Dim startPoint As Point3d = ppr.Value
        ' Only Cancel ends the prompt early, returning Nothing instead of a distance.
        If ppr.Status = PromptStatus.Cancel Then
            Return Nothing
        End If

        ppo.Message = vbLf & "Enter the end point of the line: "
        ppo.UseBasePoint = True
        ppo.BasePoint = startPoint

        ppr = doc.Editor.GetPoint(ppo)
        Dim endPoint As Point3d = ppr.Value
        If ppr.Status = PromptStatus.Cancel Then
            Return Nothing
        End If

        ' The Double distance is converted to text because the function returns String.
        GetPointsFromUser = CalculateDistance(startPoint, endPoint)

    End Function

End Class
