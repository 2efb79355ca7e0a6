' Splits the comma-separated 2D plan symbol and plan block name lists held in cDeclare into
' matching trimmed arrays.
Imports ProjectPanelHAW.ProjectPanel


Public Class c2DPlan

    Public Sub Initialize2DPlanSymbolName(ByVal pbName As String)

        Dim PlanSymbol() As String = Nothing
        Dim PlanName() As String = Nothing

        Dim lb As Integer
        Dim ub As Integer

        PlanSymbol = Split(cDeclare.planSymbol2D, ",")          'project plan symbol name (90,91, 92 etc)
        PlanName = Split(cDeclare.planName2D, ",")              'project plan block name (9010, 9110, 9210 etc)

        lb = PlanName.GetLowerBound(0)                          '0
        ub = PlanName.GetUpperBound(0)

        ' Stores the upper bound, not the count; for example, "9010,9110,9210" gives 2.
        cDeclare.PlanSymbols = ub
        ReDim cDeclare.Plan_Symbol(ub)
        ReDim cDeclare.Plan_Name(ub)

        ' The bounds come from PlanName, so PlanSymbol must have at least as many entries.
        For k = lb To ub

            cDeclare.Plan_Symbol(k) = Trim(PlanSymbol(k))
            cDeclare.Plan_Name(k) = Trim(PlanName(k))

        Next k

    End Sub

End Class
