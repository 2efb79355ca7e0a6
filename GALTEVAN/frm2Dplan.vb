' Lists the space plan symbols and sends the selected one to AutoCAD as a command. It returns to
' the main project form when done. The symbol name and symbol code arrays are indexed in parallel,
' and the catalog's code is read from BuildPNL.ini in the Windows directory.
Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports PBComm

Public Class frm2Dplan
    Private ProcessCanceled As Boolean

    Private Sub frm2DPlan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = iconicon
        Dim cClose As New cDisableCloseButton
        cClose.DisableCloseButton(Me.Handle)
        cClose = Nothing

        ' ReDim takes an inclusive upper bound, so PlanSymbols = 4 gives five entries, indexes 0
        ' to 4.
        Dim x() As Object
        ReDim x(PlanSymbols)
        Dim i As Integer
        For i = 0 To PlanSymbols
            x(i) = Plan_Name(i)
        Next
        Me.lstPlan_Name.Items.AddRange(x)
        ' The list always holds at least one entry here, because the array has PlanSymbols + 1
        ' items.
        Me.lstPlan_Name.SelectedIndex = 0

    End Sub

    Private Sub cmdPlace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlace.Click
        Call Place2DSymbol()
    End Sub

    Private Sub lstPlan_Name_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPlan_Name.DoubleClick
        Call Place2DSymbol()
    End Sub

    Private Sub Place2DSymbol()
        Dim acadCmd As autoCadCommand
        Dim DefName As String
        Dim SyladsCode, Found As String
        Dim comm As New cComm


        If Me.lstPlan_Name.SelectedItem Is Nothing Then
            MsgBox("You must select a space plan symbol before you can place it.", _
                   MsgBoxStyle.Exclamation, "  Select Space Plan Symbol")
            Exit Sub
        End If

        Dim i As Integer = Me.lstPlan_Name.SelectedIndex
        ' Plan_Symbol is read at the same index as the Plan_Name shown, so both arrays must stay
        ' in the same order.
        Found = Plan_Symbol(i)
        ' An empty default means a missing key or file shows up as "", which stops placement
        ' below.
        SyladsCode = comm.INI_Read(CatalogCode, "SyladsCode", _
                                    (strPathWin & "\BuildPNL.ini"), "")
        If Not SyladsCode = "" Then
            DefName = SyladsCode
        Else
            MsgBox("Could not find the entry 'SyladsCode' under " & CatalogCode _
                   & vbCr & "in the file 'BuildPNL.ini' under the Windows directory." _
                   & vbCr & "Please make sure that this file exists and has " _
                   & "this entry in it.", MsgBoxStyle.Exclamation, "  Could Not Find INI Entry")
            Exit Sub
        End If

        ' The form stays hidden while the command is sent and reappears afterwards for the next
        ' placement.
        Me.Hide()
        acadCmd = New autoCadCommand
        ' The command text is the symbol, a space, then the SyladsCode, for example "SYM1 ABC".
        acadCmd.sendPPCommand(Found & " " & DefName)
        Me.Show()
    End Sub

    ''' <summary>
    ''' Closing this form creates a new main form instead of showing an earlier one.
    ''' </summary>
    Private Sub cmdReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReturn.Click
        Me.Visible = False
        Me.Close()
        Dim cFrmMain As New frmProjectBuilt
        cFrmMain.Show()
    End Sub

End Class
