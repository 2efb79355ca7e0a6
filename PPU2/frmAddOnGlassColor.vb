' Dialog for choosing a panel's add-on glass sub-type from six option buttons. On load it checks
' the option matching cPanel(0).pGlassAddOnSub. The OK button writes the checked option's sub-type
' to the panel at index cPanel(0).StackOnCount and closes. The Cancel button sets Cancel and
' closes. The picture boxes select their matching option when clicked, and the mouse handlers show
' a hand cursor over both pictures and options.
Option Strict Off
Option Explicit On

Public Class frmAddOnGlassColor
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Set True only by the OK button; Cancel is computed from it.
	''' </summary>
	Dim OK As Boolean
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		
		' Cancel becomes True unless the OK button already set OK on this form instance.
		Cancel = (OK = False)
		
		Me.Close()
	End Sub
	
	Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
		Dim i As Integer
		
		' The target index comes from StackOnCount, not 0. With StackOnCount = 2, the choice goes
		' to cPanel(2), while Load read the initial selection from cPanel(0).
		i = cPanel(0).StackOnCount
		
		
		
		' If no option is checked, pGlassAddOnSub keeps its old value, but OK is still set True
		' below.
		If optAddonColor_0.Checked = True Then
			cPanel(i).pGlassAddOnSub = cU2Panel.GlassAddOnSubType.Clear
			
		ElseIf optAddonColor_1.Checked = True Then 
			cPanel(i).pGlassAddOnSub = cU2Panel.GlassAddOnSubType.Frosted
			
		ElseIf optAddonColor_2.Checked = True Then 
			cPanel(i).pGlassAddOnSub = cU2Panel.GlassAddOnSubType.Bronzed
			
		ElseIf optAddonColor_3.Checked = True Then 
			cPanel(i).pGlassAddOnSub = cU2Panel.GlassAddOnSubType.EnglishReeded
			
		ElseIf optAddonColor_4.Checked = True Then 
			cPanel(i).pGlassAddOnSub = cU2Panel.GlassAddOnSubType.ChecksMix
			
		ElseIf optAddonColor_5.Checked = True Then 
			cPanel(i).pGlassAddOnSub = cU2Panel.GlassAddOnSubType.VerticalMoire
			
		End If
		
		' Cancel is not changed here, so it keeps the False that Load assigned.
		OK = True
		
		
		Me.Close()
	End Sub
	
	
	Private Sub frmAddOnGlassColor_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Resetting Cancel on each load means that closing with OK reports no cancel.
		Cancel = False
		
		' A value outside these six cases leaves every option unchecked.
		Select Case cPanel(0).pGlassAddOnSub
			Case cU2Panel.GlassAddOnSubType.Clear
				optAddonColor_0.Checked = True
			Case cU2Panel.GlassAddOnSubType.Frosted
				optAddonColor_1.Checked = True
			Case cU2Panel.GlassAddOnSubType.Bronzed
				optAddonColor_2.Checked = True
			Case cU2Panel.GlassAddOnSubType.EnglishReeded
				optAddonColor_3.Checked = True
			Case cU2Panel.GlassAddOnSubType.ChecksMix
				optAddonColor_4.Checked = True
			Case cU2Panel.GlassAddOnSubType.VerticalMoire
				optAddonColor_5.Checked = True
		End Select
	End Sub
	
	''' <summary>
	''' Each picture's click checks the option with the same suffix.
	''' </summary>
	Private Sub picAddOnColor_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAddOnColor_0.Click
        optAddonColor_0.Checked = True
	End Sub
	
	Private Sub picAddOnColor_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAddOnColor_1.Click
        optAddonColor_1.Checked = True
	End Sub
	
	Private Sub picAddOnColor_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAddOnColor_2.Click
        optAddonColor_2.Checked = True
	End Sub
	
	Private Sub picAddOnColor_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAddOnColor_3.Click
        optAddonColor_3.Checked = True
	End Sub
	
	Private Sub picAddOnColor_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAddOnColor_4.Click
        optAddonColor_4.Checked = True
	End Sub
	
	Private Sub picAddOnColor_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAddOnColor_5.Click
        optAddonColor_5.Checked = True
	End Sub
	
	'Pointing Fingers
	Private Sub picAddOnColor_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picAddOnColor_0.MouseLeave, picAddOnColor_1.MouseLeave, picAddOnColor_2.MouseLeave, picAddOnColor_3.MouseLeave, picAddOnColor_4.MouseLeave, picAddOnColor_5.MouseLeave
        ' Uses the sender, so one handler serves all six pictures.
        CType(sender, Control).Cursor = Cursors.Default
    End Sub
	
	''' <summary>
	''' The cursor is set on every mouse move over a picture and restored by the MouseLeave handler
	''' above.
	''' </summary>
	Private Sub picAddOnColor_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAddOnColor_0.MouseMove, picAddOnColor_1.MouseMove, picAddOnColor_2.MouseMove, picAddOnColor_3.MouseMove, picAddOnColor_4.MouseMove, picAddOnColor_5.MouseMove, picAddOnColor_5.MouseMove
        CType(sender, Control).Cursor = Cursors.Hand
    End Sub
	
	Private Sub optAddonColor_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAddonColor_0.MouseLeave, optAddonColor_1.MouseLeave, optAddonColor_2.MouseLeave, optAddonColor_3.MouseLeave, optAddonColor_4.MouseLeave, optAddonColor_5.MouseLeave
        CType(sender, Control).Cursor = Cursors.Default
    End Sub
	
	''' <summary>
	''' Gives the option buttons the same hand cursor as their pictures.
	''' </summary>
	Private Sub optAddonColor_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optAddonColor_0.MouseMove, optAddonColor_1.MouseMove, optAddonColor_2.MouseMove, optAddonColor_3.MouseMove, optAddonColor_4.MouseMove, optAddonColor_5.MouseMove
        CType(sender, Control).Cursor = Cursors.Hand
    End Sub
End Class
