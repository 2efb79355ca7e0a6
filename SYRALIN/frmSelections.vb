''' <summary>
''' Picks the case to place: its type among those of PatternType, then width and height from the
''' lists clsPatterns allows for that type, the run depth and the material. The depth and height
''' are the run's once a case stands; a type change (DoChangeType) keeps the case's height, depth
''' and material. Ok sets NewType, NewWidth, NewHeight, NewDepth and PatternMaterial; Cancel or
''' closing sets CancelOption.
''' </summary>
Partial Public Class frmSelections
    Inherits System.Windows.Forms.Form

    Private Types() As clsPatterns.HorizontalTypes = {clsPatterns.HorizontalTypes.Horizontal, clsPatterns.HorizontalTypes.Shell, _
        clsPatterns.HorizontalTypes.ReferenceReturn_L, clsPatterns.HorizontalTypes.ReferenceReturn_R, _
        clsPatterns.HorizontalTypes.ReferenceTop, clsPatterns.HorizontalTypes.Portals}
    Private TypeNames() As String = {"Horizontal", "Shell", "Ref. Return Left", "Ref. Return Right", "Ref. Top", "Portal"}

    Private Sub frmSelections_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        CancelOption = True
        Me.Text = "Zalvovex Patterns - " & Patterns.ConvertePaternTypesToString(PatternType)
        ' File enclosures have no portal.
        For i = 0 To If(PatternType = clsPatterns.PatternTypes.Workwall, 5, 4)
            cboType.Items.Add(TypeNames(i))
        Next
        cboHeight.Enabled = Not (CaseCount > 0 Or DoChangeType)
        cboDepth.Enabled = cboHeight.Enabled
        If Not cboHeight.Enabled Then
            cboHeight.Items.Add(Patterns.ConverteCaseHeightToString(NewHeight) & " inch")
            cboHeight.SelectedIndex = 0
            cboDepth.Text = Patterns.ConverteDepthToString(NewDepth)
        Else
            cboDepth.SelectedIndex = 0
        End If
        If DoChangeType Then
            With _FileCase(CurrentCaseIndex)
                cboType.SelectedIndex = Math.Max(0, Array.IndexOf(Types, .HorizontalType))
                cboWidth.SelectedIndex = Math.Max(0, cboWidth.Items.IndexOf(Patterns.ConverteCaseWidthToString(.CaseWidth) & " inch"))
                PatternMaterial = .TopSurfaceMaterial
            End With
        Else
            cboType.SelectedIndex = 0
        End If
        cboMaterial.Enabled = Not DoChangeType
        cboMaterial.Text = If(PatternMaterial = clsPatterns.Material.Laminate, "Laminate", "Veneer")
        Me.Location = New System.Drawing.Point(MPosition.X, MPosition.Y)
    End Sub

    Private Sub cboType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        Dim width As String = cboWidth.Text
        Patterns.AddWidthToComboWidth(cboWidth, PatternType, Types(cboType.SelectedIndex), False)
        cboWidth.SelectedIndex = Math.Max(0, cboWidth.Items.IndexOf(width))
        If cboHeight.Enabled Then
            Patterns.AddHeightToComboHeight(PatternType, cboHeight, Types(cboType.SelectedIndex))
            cboHeight.SelectedIndex = 0
        End If
    End Sub

    Private Sub bntOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntOk.Click
        NewType = Types(cboType.SelectedIndex)
        NewWidth = Patterns.ConverteStringToCaseWidth(NewSubString(cboWidth.Text))
        NewHeight = Patterns.ConverteStringToCaseHeight(NewSubString(cboHeight.Text))
        NewDepth = Patterns.ConverteStringToDepth(cboDepth.Text)
        PatternMaterial = If(cboMaterial.Text = "Laminate", clsPatterns.Material.Laminate, clsPatterns.Material.Veneer)
        CancelOption = False
        Changed = True
        Me.Close()
    End Sub

    Private Sub bntCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntCancel.Click
        Me.Close()
    End Sub

End Class
