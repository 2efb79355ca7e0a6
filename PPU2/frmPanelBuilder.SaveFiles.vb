' Saves the current panel type after checking that a type, a project path and a name exist. The
' .pty file is always written, but the SIF price line, the MSB and the bitmap files are written
' only when the panel is complete. After a successful save, the file name is added to the type
' list if it is missing and then selected, and the new and changed flags are cleared. The wait
' cursor and the Wait flag are set before writing and reset afterwards on both the success and
' failure paths.
Option Strict Off
Option Explicit On

Imports PBComm.cComm
Imports PBComm.cValidation

Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#Region "Variables"

#End Region

#Region "Controls"

#End Region

#End Region

#Region "SaveFiles"
    Private Function SaveFiles() As Boolean
        Dim IsComplete As Boolean
        If cPanel(0).pType = cU2Panel.FrameTypes.Base_None Then
            MsgBox("There is currently no type to save.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Save File")
            SaveFiles = False
            Exit Function
        ElseIf strTheProjectPath = "" Then
            'There is currently no project path set, so we can't save panel type files.
            MsgBox("There is currently no project path set." & vbCr & "Save files are saved to the project directory, so can not continue.", MsgBoxStyle.Exclamation, "  No Project Path Specified - Can Not Save")
            SaveFiles = False
            Exit Function
        ElseIf strPanelTypeName = "" Then
            ' An empty name shows no message; focus moves to the type combo so the user can enter
            ' one.
            cboTypes.Focus()
            SaveFiles = False
            Exit Function
        Else
            strPanelTypeName = ValidPanelTypeName(strPanelTypeName)
            cboTypes.Text = strPanelTypeName
            ' Completeness is checked here, once the name has been validated, and decides which
            ' files are written below.
            IsComplete = CheckIfPanelComplete()
            Me.Cursor = Cursors.WaitCursor
            Wait = True

            ' For example, project path C:\P and name Wall1 give C:\P\Wall1.pty.
            If SavePTYFile(strTheProjectPath & "\" & strPanelTypeName & ".pty", False) Then
                If IsComplete = True Then 'Only save the panel symbol files if the panel is complete.
                    ' cboTypes.Text holds the validated name set just above.
                    SaveSIFFile_PriceLine(strTheSIFFiles_Dir, cboTypes.Text)
                    SaveMSBFile(strThe3DSym_Dir & "\" & strPanelTypeName & ".msb")
                    SavePanelBMP(strTheSIFFiles_Dir & "\" & strPanelTypeName)
                Else
                    MsgBox("You have not yet finished this panel and it is therefore an invalid panel." & vbCr & " The panel will be saved so that you can load it in the panel builder in the future, but no .SIF file will be created for it, and you will not be able to use it in AutoCAD." & vbCr & vbCr & "Once you have completed this panel, a .SIF file will be created for it and you'll be able to use it in AutoCAD.", MsgBoxStyle.Critical, "  Panel Invalid - Not Completed")
                End If
                'update list and select item
                Application.DoEvents()
                Dim str As String
                With lstTypeslist
                    str = strPanelTypeName & ".pty"
                    ' FindString returns -1 when no item starts with the string, so a name is
                    ' added only once.
                    If .FindString(str) < 0 Then .Items.Add(str)
                    ' Clears any existing selection before the saved entry is selected below.
                    For count As Integer = 0 To lstTypeslist.Items.Count - 1
                        If .SelectedIndex = count Then
                            .SetSelected(count, False)
                        End If
                    Next
                    .SelectedIndex = .FindString(str)
                End With


                newType = False
                If typeChanged = True Then
                    typeChanged = False
                End If

                SaveFiles = True
                cmm.ReplaceExistingFile = False
                Status_Text_Icon(StatusBar, "File saved.", Nothing)
                C1DockingTab.SelectedTab = c1dtpPanelTypes
            Else
                Status_Text_Icon(StatusBar, "File not saved.", Nothing)
                SaveFiles = False
            End If

            ' The early exits above return before the cursor changes, so only this path needs the
            ' reset.
            Me.Cursor = Cursors.Default
            Wait = False

        End If
    End Function
#End Region


End Class
