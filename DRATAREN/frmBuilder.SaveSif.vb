' Saves the builder's current storage layout: SaveAs asks for a .pty target, takes the storage
' type name from the chosen file, sets the replace flag and then calls SaveFiles. Save_SIF writes
' a line-based key=value listing of the layout. It covers bases with their accessory shelves and
' finished backs, a ganging bracket record, filler panels, tops, stanchion kits, hutch shelves and
' overheads, each with its catalogue data and option lines. Helper functions count ganging
' brackets and total components, check that all bases share one attachment type, and map material
' options to layer name strings. They all read the form's shared state: baseCount, the component
' arrays and their counters, CatalogCode and StorageTypeName.
Imports System
Imports System.IO
Imports System.Globalization
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text ' For System.Drawing.Text.TextRenderingHint
Imports System.Drawing.Printing ' For System.Drawing.Printing.PageSettings
Imports System.Drawing.Imaging
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Imports System.Math
Imports System.Drawing.Drawing2D.FillMode
Imports System.Drawing.Drawing2D.Matrix
Imports DRATAREN.cStorage

Partial Public Class frmBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the user confirms the dialog and SaveFiles reports success. A
    ''' cancelled dialog, or a layout with no bases, returns False and leaves StorageTypeName
    ''' untouched.
    ''' </summary>
    Private Function SaveAs() As Boolean

        ' With no bases there is nothing to save, so the dialog is never shown.
        If baseCount <= 0 Then Return False

        Dim Fd As New SaveFileDialog

        ' Keeps the name from before the dialog so the later check can tell whether the user saved
        ' under the same storage type name.
        Dim tempName As String = StorageTypeName

        With Fd
            .Title = "Save As"
            .Filter = "pty files (*.pty)|*.pty|All files (*.*)|*.*"
            .DefaultExt = "pty"
            .InitialDirectory = strTheProjectPath
            ' Suggests the current storage type name as the file name, so accepting the default
            ' writes "<name>.pty" in the project folder.
            .FileName = StorageTypeName + ".pty"

            If .ShowDialog = DialogResult.OK Then
                ' InStrRev gives the 1-based position of the last path separator, and as a 0-based
                ' Substring start that lands just after it. For "C:\Jobs\Desk.pty" it returns 8,
                ' and Substring(8) yields "Desk.pty". With no separator it returns 0 and the whole
                ' name is kept.
                Dim pos As Integer = InStrRev(.FileName, IO.Path.DirectorySeparatorChar)
                StorageTypeName = .FileName.Substring(pos)

                ' Drops the last four characters, the ".pty" extension, so "Desk.pty" becomes
                ' "Desk". The type name therefore holds only the bare name, and the combo box
                ' shows that name.
                Me.StorageTypeName = StorageTypeName.Substring(0, StorageTypeName.Length - 4)

                ' Added below line to update the text-displayed in combobox
                cboTypes.Text = StorageTypeName

                '----------------------------
                cmm.ReplaceExistingFile = False
                ' The flag is reset to False first so a value from an earlier save cannot carry
                ' over. It becomes True when the name is unchanged or the chosen file already
                ' exists on disk. Or evaluates both operands, which is harmless here because
                ' neither has side effects.
                If (StorageTypeName = tempName) Or (IO.File.Exists(.FileName)) Then
                    cmm.ReplaceExistingFile = True
                End If
                '----------------------------
                If SaveFiles() Then
                    ' The result of SaveFiles is passed straight back to the caller, so a failure
                    ' there makes SaveAs return False even though the name and combo box text have
                    ' already changed.
                    Return True
                Else
                    Return False
                End If
            End If
        End With
        ' Reached only when the dialog is dismissed without OK.
        Return False
    End Function

    ''' <summary>
    ''' Returns the number of ganging brackets as baseCount divided by two, rounded up. For example,
    ''' 5 bases give 3 and 4 bases give 2. Fewer than two bases give 0, because a single base has
    ''' nothing to gang with.
    ''' </summary>
    Private Function GangingBrects() As Integer

        If baseCount < 2 Then Return 0

        Dim total As Integer
        ' baseCount / 2 is floating-point division in VB, so an odd count leaves a .5 fraction.
        ' For example, 5 becomes 2.5.
        Dim tmpValue As Double = baseCount / 2
        ' The invariant culture guarantees "." as the decimal separator, so the IndexOf search
        ' below finds the fraction on any machine locale.
        Dim tmpString As String = tmpValue.ToString(CultureInfo.InvariantCulture)
        Dim pos As Integer = tmpString.IndexOf(".")

        ' Cuts off the fraction by text, so "2.5" becomes "2". An even count such as 4 gives "2",
        ' which has no ".", so the string is left alone.
        If pos > 0 Then tmpString = tmpString.Substring(0, pos)
        tmpValue = CType(tmpString, Integer)
        Dim remainder As Integer = baseCount Mod 2

        ' Adding the remainder turns the truncated half into a rounded-up half. For 5 that is 2 +
        ' 1 = 3, and for 4 it is 2 + 0 = 2.
        total = CType(tmpValue + remainder, Integer)
        Return total
    End Function


    ''' <summary>
    ''' Returns True when every base in the layout has the same attachment type as its neighbour,
    ''' which means all bases share one type. Zero or one base passes trivially.
    ''' </summary>
    Private Function ValidAttachment() As Boolean
        ' The starting value A is only a placeholder. It is overwritten from cBase before any
        ' comparison is made.
        Dim prevAttachment As BaseUnit.AttachmentTypes = BaseUnit.AttachmentTypes.A
        If baseCount <= 1 Then Return True

        ' The scan runs front to back or back to front depending on the side being worked on. Both
        ' directions compare adjacent bases, so they give the same answer for the same array.
        If workingOnSide = StorageSide.Front Then
            prevAttachment = cBase(0).attachmentType
            For i As Integer = 1 To baseCount - 1
                If prevAttachment <> cBase(i).attachmentType Then Return False
                prevAttachment = cBase(i).attachmentType
            Next
        Else 'Back to front
            ' The backward loop starts at the last base itself, so its first comparison always
            ' matches and the real checks begin at the next base down.
            prevAttachment = cBase(baseCount - 1).attachmentType
            For i As Integer = baseCount - 1 To 0 Step -1
                If prevAttachment <> cBase(i).attachmentType Then Return False
                prevAttachment = cBase(i).attachmentType
            Next
        End If
        Return True
    End Function


    ''' <summary>
    ''' Writes the layout as key=value lines: a title, date and time header, then one record per
    ''' item. Each record opens with PN (part number), MC (catalogue code), QT (quantity), TG (tag)
    ''' and an empty GC. Most records then carry PD, PL, WT, PZ, IM, CG and VO from the item's
    ''' sifData, followed by its option groups. The order of the writes is the order of the file.
    ''' </summary>
    Private Sub Save_SIF(ByVal fileName As String)

        ' FileMode.Create creates the file or truncates an existing one, so a save always replaces
        ' the file's whole contents.
        Dim fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
        Dim sw As New StreamWriter(fs)

        ' Part number used for the single ganging bracket record, whose quantity comes from
        ' totalGangingBracket.
        Const GangingBrect As String = "QAGB-0000"


        Try
            With sw
                ' The header joins the application title and the storage type name, so SaveAs
                ' should set StorageTypeName before a save.
                .WriteLine("ST=" + mDeclare.sTITLE + " - " + StorageTypeName)
                ' Short date and short time follow the current culture, so these two values differ
                ' between machines with different regional settings.
                .WriteLine("DT=" + Date.Today.ToShortDateString)
                .WriteLine("TM=" + DateTime.Now.ToShortTimeString)

                Dim i, j, k, m, n, p, q, r, s, u, v, w, x, ac, ad, af, ag, ah, ai, aj, ak, al As Integer
                ' Bases
                If baseCount > 0 Then
                    ' Every base from 0 to baseCount - 1 is written, with no Placed check. Each
                    ' base's shelves and finished back follow straight after its own record.
                    For i = 0 To baseCount - 1
                        .WriteLine("PN=" + cBase(i).Partnumber)
                        .WriteLine("MC=" + CatalogCode)
                        .WriteLine("QT=1")
                        .WriteLine("TG=Base Unit")
                        .WriteLine("GC=")

                        .WriteLine("PD=" + cBase(i).sifData.PD)
                        .WriteLine("PL=" + cBase(i).sifData.PL)
                        .WriteLine("WT=" + cBase(i).sifData.WT)
                        .WriteLine("PZ=" + cBase(i).sifData.PZ)
                        .WriteLine("IM=" + cBase(i).sifData.IM)
                        .WriteLine("CG=" + cBase(i).sifData.CG)
                        .WriteLine("VO=" + cBase(i).sifData.VO)

                        ' Option tables are 1-based. j runs over the option groups and k over the
                        ' levels recorded for group j in ON_Level. For example, GTable_Counter = 2
                        ' with ON_Level(1) = 3 visits (1,1), (1,2), (1,3) and then group 2.
                        If cBase(i).GTable_Counter > 0 Then
                            For j = 1 To cBase(i).GTable_Counter
                                For k = 1 To cBase(i).ON_Level(j)

                                    ' Empty option slots are skipped, so each ON line is always
                                    ' followed by its matching OD, OG and OL lines and no partial
                                    ' group is written.
                                    If cBase(i).sifData.ONs(j, k) <> "" Then
                                        .WriteLine("ON=" + cBase(i).sifData.ONs(j, k))
                                        .WriteLine("OD=" + cBase(i).sifData.ODs(j, k))
                                        .WriteLine("OG=" + cBase(i).sifData.OGs(j, k))
                                        .WriteLine("OL=" + cBase(i).sifData.OLs(j, k))
                                    End If
                                Next 'k
                            Next 'j
                            '------------------------------------------------------------------------
                        End If 'If cBase(i).GTable_Counter > 0

                        ' Accessory shelves form one record per shelf slot, with QT set to the
                        ' shelf count instead of 1. A count of 0 or less writes nothing for that
                        ' slot.
                        If cBase(i).AccessoryShelf1 > 0 Then
                            .WriteLine("PN=" + cBase(i).AccessoryShelfPartNumber1)
                            .WriteLine("MC=" + CatalogCode)
                            .WriteLine("QT=" + cBase(i).AccessoryShelf1.ToString)
                            .WriteLine("TG=Shelf")
                            .WriteLine("GC=")

                            .WriteLine("PD=" + cBase(i).AccessoryShelf1_sifData.PD)
                            .WriteLine("PL=" + cBase(i).AccessoryShelf1_sifData.PL)
                            .WriteLine("WT=" + cBase(i).AccessoryShelf1_sifData.WT)
                            .WriteLine("PZ=" + cBase(i).AccessoryShelf1_sifData.PZ)
                            .WriteLine("IM=" + cBase(i).AccessoryShelf1_sifData.IM)
                            .WriteLine("CG=" + cBase(i).AccessoryShelf1_sifData.CG)
                            .WriteLine("VO=" + cBase(i).AccessoryShelf1_sifData.VO)

                            If cBase(i).AccessoryShelf1_GTable_Counter > 0 Then
                                For j = 1 To cBase(i).AccessoryShelf1_GTable_Counter
                                    For k = 1 To cBase(i).AccessoryShelf1_ON_Level(j)
                                        If cBase(i).AccessoryShelf1_sifData.ONs(j, k) <> "" Then
                                            .WriteLine("ON=" + cBase(i).AccessoryShelf1_sifData.ONs(j, k))
                                            .WriteLine("OD=" + cBase(i).AccessoryShelf1_sifData.ODs(j, k))
                                            .WriteLine("OG=" + cBase(i).AccessoryShelf1_sifData.OGs(j, k))
                                            .WriteLine("OL=" + cBase(i).AccessoryShelf1_sifData.OLs(j, k))
                                        End If
                                    Next 'k
                                Next 'j
                            End If 'If cBase(i).AccessoryShelf1_GTable_Counter > 0
                        End If 'End If cBase(i).AccessoryShelf1 > 0

                        ' Second accessory shelf slot, handled the same way as the first but read
                        ' from its own part number, sifData and option tables.
                        If cBase(i).AccessoryShelf2 > 0 Then

                            .WriteLine("PN=" + cBase(i).AccessoryShelfPartNumber2)
                            .WriteLine("MC=" + CatalogCode)
                            .WriteLine("QT=" + cBase(i).AccessoryShelf2.ToString)
                            .WriteLine("TG=Shelf")
                            .WriteLine("GC=")

                            .WriteLine("PD=" + cBase(i).AccessoryShelf2_sifData.PD)
                            .WriteLine("PL=" + cBase(i).AccessoryShelf2_sifData.PL)
                            .WriteLine("WT=" + cBase(i).AccessoryShelf2_sifData.WT)
                            .WriteLine("PZ=" + cBase(i).AccessoryShelf2_sifData.PZ)
                            .WriteLine("IM=" + cBase(i).AccessoryShelf2_sifData.IM)
                            .WriteLine("CG=" + cBase(i).AccessoryShelf2_sifData.CG)
                            .WriteLine("VO=" + cBase(i).AccessoryShelf2_sifData.VO)

                            If cBase(i).AccessoryShelf2_GTable_Counter > 0 Then
                                For j = 1 To cBase(i).AccessoryShelf2_GTable_Counter
                                    For k = 1 To cBase(i).AccessoryShelf2_ON_Level(j)
                                        If cBase(i).AccessoryShelf2_sifData.ONs(j, k) <> "" Then
                                            .WriteLine("ON=" + cBase(i).AccessoryShelf2_sifData.ONs(j, k))
                                            .WriteLine("OD=" + cBase(i).AccessoryShelf2_sifData.ODs(j, k))
                                            .WriteLine("OG=" + cBase(i).AccessoryShelf2_sifData.OGs(j, k))
                                            .WriteLine("OL=" + cBase(i).AccessoryShelf2_sifData.OLs(j, k))
                                        End If
                                    Next 'k
                                Next 'j
                            End If 'If cBase(i).AccessoryShelf2_GTable_Counter > 0
                        End If 'End If cBase(i).AccessoryShelf2 > 0

                        ' The finished back takes its catalogue data from StorageBack_sifData but
                        ' its part number from FinishedBackPartNumber.
                        If cBase(i).HasFinishedBack Then
                            .WriteLine("PN=" + cBase(i).FinishedBackPartNumber)
                            .WriteLine("MC=" + CatalogCode)
                            .WriteLine("QT=1")
                            .WriteLine("TG=Finished Back")
                            .WriteLine("GC=")

                            .WriteLine("PD=" + cBase(i).StorageBack_sifData.PD)
                            .WriteLine("PL=" + cBase(i).StorageBack_sifData.PL)
                            .WriteLine("WT=" + cBase(i).StorageBack_sifData.WT)
                            .WriteLine("PZ=" + cBase(i).StorageBack_sifData.PZ)
                            .WriteLine("IM=" + cBase(i).StorageBack_sifData.IM)
                            .WriteLine("CG=" + cBase(i).StorageBack_sifData.CG)
                            .WriteLine("VO=" + cBase(i).StorageBack_sifData.VO)


                            If cBase(i).StorageBack_GTable_Counter > 0 Then
                                For j = 1 To cBase(i).StorageBack_GTable_Counter
                                    For k = 1 To cBase(i).StorageBack_ON_Level(j)
                                        If cBase(i).StorageBack_sifData.ONs(j, k) <> "" Then
                                            .WriteLine("ON=" + cBase(i).StorageBack_sifData.ONs(j, k))
                                            .WriteLine("OD=" + cBase(i).StorageBack_sifData.ODs(j, k))
                                            .WriteLine("OG=" + cBase(i).StorageBack_sifData.OGs(j, k))
                                            .WriteLine("OL=" + cBase(i).StorageBack_sifData.OLs(j, k))
                                        End If
                                    Next 'k
                                Next 'j
                            End If 'If cBase(i).StorageBack_GTable_Counter > 0
                        End If 'End If HasFinishedBack
                    Next 'i 
                    ' Written once, after all bases. It needs the attachment check to pass, the
                    ' free-standing option to be set and a positive bracket total. This record has
                    ' only the five header keys, with no catalogue data or option lines.
                    If ValidateAttachment And APPAttachmentOption = AttachmentOptions.Free_Standing AndAlso totalGangingBracket > 0 Then
                        .WriteLine("PN=" + GangingBrect)
                        .WriteLine("MC=" + CatalogCode)
                        .WriteLine("QT=" + totalGangingBracket.ToString)
                        .WriteLine("TG=Ganging Brects")
                        .WriteLine("GC=")
                    End If
                    ' Back-to-back planning always adds exactly two filler panel records, from
                    ' cFillerPanel(0) and cFillerPanel(1). This block sits inside the baseCount >
                    ' 0 branch, so a layout without bases writes no filler panels.
                    If AppPlanningModel = PlanningModel.BackToBack Then

                        For p = 0 To 1
                            .WriteLine("PN=" + cFillerPanel(p).Partnumber)
                            .WriteLine("MC=" + CatalogCode)
                            .WriteLine("QT=1")
                            .WriteLine("TG=Filler Panel")
                            .WriteLine("GC=")

                            .WriteLine("PD=" + cFillerPanel(p).sifData.PD)
                            .WriteLine("PL=" + cFillerPanel(p).sifData.PL)
                            .WriteLine("WT=" + cFillerPanel(p).sifData.WT)
                            .WriteLine("PZ=" + cFillerPanel(p).sifData.PZ)
                            .WriteLine("IM=" + cFillerPanel(p).sifData.IM)
                            .WriteLine("CG=" + cFillerPanel(p).sifData.CG)
                            .WriteLine("VO=" + cFillerPanel(p).sifData.VO)

                            If cFillerPanel(p).GTable_Counter > 0 Then
                                For q = 1 To cFillerPanel(p).GTable_Counter
                                    For r = 1 To cFillerPanel(p).ON_Level(q)

                                        If cFillerPanel(p).sifData.ONs(q, r) <> "" Then
                                            .WriteLine("ON=" + cFillerPanel(p).sifData.ONs(q, r))
                                            .WriteLine("OD=" + cFillerPanel(p).sifData.ODs(q, r))
                                            .WriteLine("OG=" + cFillerPanel(p).sifData.OGs(q, r))
                                            .WriteLine("OL=" + cFillerPanel(p).sifData.OLs(q, r))
                                        End If
                                    Next 'r
                                Next 'q
                            End If
                        Next
                    End If
                End If

                'T O P S
                If storageTopCount > 0 Then
                    ' Tops are scanned over ten fixed slots and only placed ones are written.
                    ' storageTopCount only decides whether the scan runs; it does not limit the
                    ' number of records.
                    For s = 0 To 9
                        If cStorageTop(s).Placed Then
                            .WriteLine("PN=" + cStorageTop(s).Partnumber)
                            .WriteLine("MC=" + CatalogCode)
                            .WriteLine("QT=1")
                            .WriteLine("TG=Storage Top")
                            .WriteLine("GC=")

                            .WriteLine("PD=" + cStorageTop(s).sifData.PD)
                            .WriteLine("PL=" + cStorageTop(s).sifData.PL)
                            .WriteLine("WT=" + cStorageTop(s).sifData.WT)
                            .WriteLine("PZ=" + cStorageTop(s).sifData.PZ)
                            .WriteLine("IM=" + cStorageTop(s).sifData.IM)
                            .WriteLine("CG=" + cStorageTop(s).sifData.CG)
                            .WriteLine("VO=" + cStorageTop(s).sifData.VO)

                            If cStorageTop(s).GTable_Counter > 0 Then
                                For u = 1 To cStorageTop(s).GTable_Counter
                                    For v = 1 To cStorageTop(s).ON_Level(u)

                                        If cStorageTop(s).sifData.ONs(u, v) <> "" Then
                                            .WriteLine("ON=" + cStorageTop(s).sifData.ONs(u, v))
                                            .WriteLine("OD=" + cStorageTop(s).sifData.ODs(u, v))
                                            .WriteLine("OG=" + cStorageTop(s).sifData.OGs(u, v))
                                            .WriteLine("OL=" + cStorageTop(s).sifData.OLs(u, v))
                                        End If
                                    Next 'v
                                Next 'u
                            End If
                        End If
                    Next 's
                End If 'End If StorageTopCount > 0

                ' S T A N C H I O N   K I T S
                If stanchionKitCount > 0 Then
                    ' Stanchion kits use 31 fixed slots, 0 to 30, with the same placed-only rule
                    ' as tops.
                    For w = 0 To 30
                        If cStanchionKit(w).Placed Then
                            .WriteLine("PN=" + cStanchionKit(w).Partnumber)
                            .WriteLine("MC=" + CatalogCode)
                            .WriteLine("QT=1")
                            .WriteLine("TG=Stanchion Kits")
                            .WriteLine("GC=")

                            .WriteLine("PD=" + cStanchionKit(w).sifData.PD)
                            .WriteLine("PL=" + cStanchionKit(w).sifData.PL)
                            .WriteLine("WT=" + cStanchionKit(w).sifData.WT)
                            .WriteLine("PZ=" + cStanchionKit(w).sifData.PZ)
                            .WriteLine("IM=" + cStanchionKit(w).sifData.IM)
                            .WriteLine("CG=" + cStanchionKit(w).sifData.CG)
                            .WriteLine("VO=" + cStanchionKit(w).sifData.VO)

                            If cStanchionKit(w).GTable_Counter > 0 Then
                                For ac = 1 To cStanchionKit(w).GTable_Counter
                                    For ad = 1 To cStanchionKit(w).ON_Level(ac)
                                        If cStanchionKit(w).sifData.ONs(ac, ad) <> "" Then
                                            .WriteLine("ON=" + cStanchionKit(w).sifData.ONs(ac, ad))
                                            .WriteLine("OD=" + cStanchionKit(w).sifData.ODs(ac, ad))
                                            .WriteLine("OG=" + cStanchionKit(w).sifData.OGs(ac, ad))
                                            .WriteLine("OL=" + cStanchionKit(w).sifData.OLs(ac, ad))
                                        End If
                                    Next 'ad
                                Next 'ac
                            End If
                        End If
                    Next 'w
                End If 'End If stanchionKitCount > 0

                ' H U T C H E S
                If HutchShelfCount > 0 Then
                    ' Hutch shelves also scan 31 fixed slots and write only placed entries.
                    For af = 0 To 30
                        If cHutchShelf(af).Placed Then
                            .WriteLine("PN=" + cHutchShelf(af).Partnumber)
                            .WriteLine("MC=" + CatalogCode)
                            .WriteLine("QT=1")
                            .WriteLine("TG=Hutchshelf")
                            .WriteLine("GC=")

                            .WriteLine("PD=" + cHutchShelf(af).sifData.PD)
                            .WriteLine("PL=" + cHutchShelf(af).sifData.PL)
                            .WriteLine("WT=" + cHutchShelf(af).sifData.WT)
                            .WriteLine("PZ=" + cHutchShelf(af).sifData.PZ)
                            .WriteLine("IM=" + cHutchShelf(af).sifData.IM)
                            .WriteLine("CG=" + cHutchShelf(af).sifData.CG)
                            .WriteLine("VO=" + cHutchShelf(af).sifData.VO)

                            If cHutchShelf(af).GTable_Counter > 0 Then
                                For ag = 1 To cHutchShelf(af).GTable_Counter
                                    For ah = 1 To cHutchShelf(af).ON_Level(ag)
                                        If cHutchShelf(af).sifData.ONs(ag, ah) <> "" Then
                                            .WriteLine("ON=" + cHutchShelf(af).sifData.ONs(ag, ah))
                                            .WriteLine("OD=" + cHutchShelf(af).sifData.ODs(ag, ah))
                                            .WriteLine("OG=" + cHutchShelf(af).sifData.OGs(ag, ah))
                                            .WriteLine("OL=" + cHutchShelf(af).sifData.OLs(ag, ah))
                                        End If
                                    Next 'AH
                                Next 'AG
                            End If 'If cHutchShelf(af).GTable_Counter > 0 
                        End If 'If cHutchShelf(af).Placed 
                    Next 'AF
                End If 'HutchShelfCount > 0

                ' O V E R H E A D S
                If OverheadCount > 0 Then
                    ' Overheads scan ten fixed slots, matching the tops.
                    For ai = 0 To 9
                        If cOverhead(ai).Placed Then
                            .WriteLine("PN=" + cOverhead(ai).Partnumber)
                            .WriteLine("MC=" + CatalogCode)
                            .WriteLine("QT=1")
                            .WriteLine("TG=Overhead")
                            .WriteLine("GC=")

                            .WriteLine("PD=" + cOverhead(ai).sifData.PD)
                            .WriteLine("PL=" + cOverhead(ai).sifData.PL)
                            .WriteLine("WT=" + cOverhead(ai).sifData.WT)
                            .WriteLine("PZ=" + cOverhead(ai).sifData.PZ)
                            .WriteLine("IM=" + cOverhead(ai).sifData.IM)
                            .WriteLine("CG=" + cOverhead(ai).sifData.CG)
                            .WriteLine("VO=" + cOverhead(ai).sifData.VO)

                            If cOverhead(ai).GTable_Counter > 0 Then
                                For aj = 1 To cOverhead(ai).GTable_Counter
                                    For ak = 1 To cOverhead(ai).ON_Level(aj)
                                        If cOverhead(ai).sifData.ONs(aj, ak) <> "" Then
                                            .WriteLine("ON=" + cOverhead(ai).sifData.ONs(aj, ak))
                                            .WriteLine("OD=" + cOverhead(ai).sifData.ODs(aj, ak))
                                            .WriteLine("OG=" + cOverhead(ai).sifData.OGs(aj, ak))
                                            .WriteLine("OL=" + cOverhead(ai).sifData.OLs(aj, ak))
                                        End If
                                    Next 'AK
                                Next 'AJ
                            End If 'If cOverhead(ai).GTable_Counter > 0 
                        End If 'If cOverhead(ai).Placed 
                    Next 'AI
                End If 'OverheadCount > 0
            End With
        Catch ex As Exception
            ' Any write error is shown in a message box instead of being passed to the caller.
            ' Lines already written stay in the file, because it was opened with Create.
            MsgBox(ex.Message, MsgBoxStyle.Information, "Save sif - Error")
        Finally
            ' Closing the writer flushes its buffered lines to the file stream before it is
            ' released. Without this, the last lines written could be lost.
            sw.Close()
            sw.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Adds up the items in the layout. Each placed base counts 1, plus 1 if it has a finished
    ''' back, plus the quantity in each accessory shelf slot; then the top, stanchion, hutch and
    ''' overhead counters are added. For example, 3 placed bases, one with a back and one with
    ''' AccessoryShelf1 = 2, give 3 + 1 + 2 = 6 before those counters. Ganging brackets and filler
    ''' panels are not included.
    ''' </summary>
    Private Function TotalComponents() As Integer
        Dim Total As Integer
        Dim i As Integer
        If baseCount > 0 Then
            For i = 0 To baseCount - 1
                If cBase(i).Placed Then
                    Total += 1
                    If cBase(i).HasFinishedBack Then Total += 1
                    If cBase(i).AccessoryShelf1 > 0 Then
                        Total += cBase(i).AccessoryShelf1
                    End If
                    If cBase(i).AccessoryShelf2 > 0 Then
                        Total += cBase(i).AccessoryShelf2
                    End If
                End If
            Next
        End If
        ' These counters are added as they stand, without checking Placed flags in the slot
        ' arrays.
        If storageTopCount > 0 Then Total += storageTopCount
        If stanchionKitCount > 0 Then Total += stanchionKitCount
        If HutchShelfCount > 0 Then Total += HutchShelfCount
        If OverheadCount > 0 Then Total += OverheadCount
        Return Total
    End Function

    ''' <summary>
    ''' Maps a material option to a layer name string: Laminate gives "L_254", Wood gives "W_38",
    ''' and any other value falls through to "S_30".
    ''' </summary>
    Private Function LayerColor(ByVal m As MaterialOption) As String
        If m = MaterialOption.Laminate Then
            Return "L_254"
        ElseIf m = MaterialOption.Wood Then
            Return "W_38"
        Else
            Return "S_30"
        End If
    End Function

    ''' <summary>
    ''' Overload for overhead surfaces: Laminate gives "L_254" and every other value gives "W_38",
    ''' so this overload never returns "S_30".
    ''' </summary>
    Private Function LayerColor(ByVal m As Overhead.OverheadSurfaceMaterial) As String
        If m = Overhead.OverheadSurfaceMaterial.Laminate Then
            Return "L_254"
        Else
            Return "W_38"
        End If
    End Function

    Private Sub ShelfIP_XYZ(ByVal i As Integer)

    End Sub

End Class 'frmBuilder
