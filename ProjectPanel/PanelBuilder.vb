' Maps a builder name string to one of five panel-builder classes (DRATAREN, PPU2, GALVIREX,
' LORRARIO, SYRALIN) and forwards each request to it. No builder object is kept between calls.
' Each member builds a new instance, and the print-preview check reads a Shared member on the type
' instead. CreateIniFile works out a catalog code from the ini file or from the product name.
' SetFormCaption turns a catalog code into a window caption, and every code CreateIniFile can fall
' back to, including "???", gives a caption there. cComm, from the imported PBComm, does the ini
' reads and writes.
Imports PBComm

''' <summary>
''' Every member switches on the same five builder names: "DRATAREN", "PPU2", "GALVIREX", "LORRARIO" and
''' "SYRALIN". Adding a builder means adding a Case to each Select here. Otherwise that member quietly
''' takes its fallback.
''' </summary>
Public Class PanelBuilder
    ''' <summary>
    ''' Read only by Refresh, as the title of its error message box.
    ''' </summary>
    Dim msgTitle As String = "ProjectPanel"
    Dim PanelBuilderName As String
    Private _pbClosed As Boolean = False

    ''' <summary>
    ''' Each call builds a new builder object and returns its PanelClosed value. An unrecognized
    ''' name returns False without building anything.
    ''' </summary>
    Public Function PanelBuilderClosed(ByVal pb As String) As Boolean

        Select Case pb

            Case "DRATAREN"
                Dim builder As New DRATAREN.cBesideStorage
                PanelBuilderClosed = builder.PanelClosed
            Case "PPU2"
                Dim builder As New PPU2.cPBU2
                PanelBuilderClosed = builder.PanelClosed
            Case "GALVIREX"
                Dim builder As New GALVIREX.cPBHC
                PanelBuilderClosed = builder.PanelClosed
            Case "LORRARIO"
                Dim builder As New LORRARIO.cPBHW
                PanelBuilderClosed = builder.PanelClosed
            Case "SYRALIN"
                Dim builder As New SYRALIN.cPBHPT
                PanelBuilderClosed = builder.PanelClosed
            Case Else
                Return False

        End Select
    End Function
    ''' <summary>
    ''' Shared, so no instance is needed. It reads a Shared PrintPreviewClosed on the matching type.
    ''' There is no Case Else, so an unrecognized name matches nothing and the function returns
    ''' False, the Boolean default.
    ''' </summary>
    Public Shared Function printPreviewClosed(ByVal Pb As String) As Boolean
        Select Case Pb
            Case "DRATAREN"
                Return DRATAREN.cBesideStorage.PrintPreviewClosed
            Case "GALVIREX"
                Return GALVIREX.cPBHC.PrintPreviewClosed
            Case "PPU2"
                Return PPU2.cPBU2.PrintPreviewClosed
            Case "LORRARIO"
                Return LORRARIO.cPBHW.PrintPreviewClosed
            Case "SYRALIN"
                Return SYRALIN.cPBHPT.PrintPreviewClosed
        End Select
    End Function
    ''' <summary>
    ''' Builds a new builder and calls RefreshPanelBuilder on it. An unrecognized name leaves at
    ''' once and does nothing.
    ''' </summary>
    Public Sub Refresh(ByVal pb As String)

        'Redraws the spec

        Try

            Select Case pb
                Case "DRATAREN"
                    Dim bspb As New DRATAREN.cBesideStorage
                    bspb.RefreshPanelBuilder()
                Case "GALVIREX"
                    Dim ccpb As New GALVIREX.cPBHC
                    ccpb.RefreshPanelBuilder()
                Case "PPU2"
                    Dim ugpb As New PPU2.cPBU2
                    ugpb.RefreshPanelBuilder()
                Case "LORRARIO"
                    Dim pwpb As New LORRARIO.cPBHW
                    pwpb.RefreshPanelBuilder()
                Case "SYRALIN"
                    Dim pptRpb As New SYRALIN.cPBHPT
                    pptRpb.RefreshPanelBuilder()
                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception
            ' Any exception from construction or from RefreshPanelBuilder is shown here with its
            ' full text and then absorbed, so the caller never sees it.
            MsgBox(ex.ToString(), MsgBoxStyle.Critical, msgTitle)
        End Try

    End Sub
    ''' <summary>
    ''' bRegistered and isForSPec go unchanged to LaunchPanelBuilder. Unlike Refresh there is no Try
    ''' block, so an exception from the launch reaches the caller.
    ''' </summary>
    Public Sub Design(ByVal bRegistered As Boolean, ByVal PanelBuilderName As String, ByVal isForSPec As Boolean)

        ' The parameter hides the class field of the same name, so this method neither reads nor
        ' sets that field.
        Select Case PanelBuilderName
            Case "DRATAREN"
                Dim bspb As New DRATAREN.cBesideStorage
                bspb.LaunchPanelBuilder(bRegistered, isForSPec)
                bspb = Nothing
            Case "GALVIREX"
                Dim ccpb As New GALVIREX.cPBHC
                ccpb.LaunchPanelBuilder(bRegistered, isForSPec)
                ccpb = Nothing
            Case "PPU2"
                Dim ugpb As New PPU2.cPBU2
                ugpb.LaunchPanelBuilder(bRegistered, isForSPec)
                ugpb = Nothing
            Case "LORRARIO"
                Dim pwpb As New LORRARIO.cPBHW
                pwpb.LaunchPanelBuilder(bRegistered, isForSPec)
                pwpb = Nothing
            Case "SYRALIN"
                Dim pptRPB As New SYRALIN.cPBHPT
                pptRPB.LaunchPanelBuilder(bRegistered, isForSPec)
                pptRPB = Nothing
            ' An unrecognized name launches nothing and raises no error.
            Case Else
        End Select

    End Sub
    ''' <summary>
    ''' Returns Nothing both for an unrecognized name and when building the object or reading its
    ''' icon throws. The caller must check for Nothing, because the exception itself is dropped.
    ''' </summary>
    Public Function PanelBuilderIcon(ByVal PanelBuilderName As String) As System.Drawing.Icon

        Try
            Select Case PanelBuilderName
                Case "DRATAREN"
                    Dim bspb As New DRATAREN.cBesideStorage
                    Return bspb.PanelBuilderIcon

                Case "GALVIREX"
                    Dim ccpb As New GALVIREX.cPBHC
                    Return ccpb.PanelBuilderIcon

                Case "PPU2"
                    Dim ugpb As New PPU2.cPBU2
                    Return ugpb.PanelBuilderIcon

                Case "LORRARIO"
                    Dim pwpb As New LORRARIO.cPBHW

                    Return pwpb.PanelBuilderIcon
                Case "SYRALIN"
                    Dim pptRpb As New SYRALIN.cPBHPT
                    Return pptRpb.PanelBuilderIcon
                Case Else

                    Return Nothing

            End Select
        Catch ex As Exception

            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Mirrors PanelBuilderIcon but reads PanelBuilderBitmap. It returns Nothing for an
    ''' unrecognized name or any exception.
    ''' </summary>
    Public Function PanelBuilderBitmap(ByVal PanelBuilderName As String) As System.Drawing.Bitmap

        Try
            Select Case PanelBuilderName
                Case "DRATAREN"
                    Dim bspb As New DRATAREN.cBesideStorage
                    Return bspb.PanelBuilderBitmap

                Case "GALVIREX"
                    Dim ccpb As New GALVIREX.cPBHC
                    Return ccpb.PanelBuilderBitmap

                Case "PPU2"
                    Dim ugpb As New PPU2.cPBU2
                    Return ugpb.PanelBuilderBitmap

                Case "LORRARIO"
                    Dim pwpb As New LORRARIO.cPBHW
                    Return pwpb.PanelBuilderBitmap

                Case "SYRALIN"
                    Dim pptRpb As New SYRALIN.cPBHPT
                    Return pptRpb.PanelBuilderBitmap
                Case Else
                    Return Nothing

            End Select
        Catch ex As Exception
            Return Nothing

        End Try
    End Function
    ''' <summary>
    ''' RootDir is written on every call, even when the file already has a value. A stored catalog
    ''' code is never overwritten. catalogCode is ByRef and comes back holding the code in effect.
    ''' For example, "GALVIREX" with no stored code writes and returns "HHN".
    ''' </summary>
    Public Sub CreateIniFile(ByVal iniFileName As String, ByVal strAppPath As String, ByVal strIniPath As String, ByVal productName As String, ByRef catalogCode As String)
        'create .ini if doesn't exist
        Dim objcomm As New cComm
        ' RootDir is written before anything is read, so strAppPath is saved whether or not a
        ' catalog code exists yet.
        objcomm.INI_Write(iniFileName, "RootDir", strAppPath, strIniPath)
        ' The stored value decides everything below. If it is non-empty, productName is ignored.
        ' For example, a stored "TOS" with productName "SYRALIN" returns "TOS" and writes nothing
        ' more.
        catalogCode = objcomm.INI_Read(iniFileName, "Catalog Code", strIniPath, "")
        ' An empty result starts the fallback, however the empty string came about.
        If catalogCode = "" Then
            Select Case productName
                Case "DRATAREN"
                    Dim bspb As New DRATAREN.cBesideStorage
                    catalogCode = "RSS"
                Case "GALVIREX"
                    Dim ccpb As New GALVIREX.cPBHC
                    catalogCode = "HHN"
                Case "PPU2"
                    Dim ugpb As New PPU2.cPBU2
                    catalogCode = "HAW"
                Case "LORRARIO"
                    Dim pwpb As New LORRARIO.cPBHW
                    catalogCode = "HAN"
                Case "SYRALIN"
                    Dim pptRpb As New SYRALIN.cPBHPT
                    catalogCode = "HPT"

                Case Else
                    ' An unrecognized product gets "???". That value is written to the file and
                    ' returned, and because it is then non-empty, later calls keep it.
                    catalogCode = "???"
            End Select

            ' Written only inside the fallback branch, so an existing code is never rewritten.
            objcomm.INI_Write(iniFileName, "Catalog Code", catalogCode, strIniPath)
        End If

        objcomm = Nothing
    End Sub
    ''' <summary>
    ''' Prefixes the product label with "ProjectPanel for ". For example, "HPT" gives "ProjectPanel
    ''' for Patterns". The codes are matched exactly and are case-sensitive.
    ''' </summary>
    Public Function SetFormCaption(ByVal CatalogCode As String) As String
        Dim retval As String

        Dim base As String = "ProjectPanel for "
        Select Case CatalogCode
            Case "TOS"
                retval = base & "T/O/S"
            Case "TLE"
                retval = base & "TLE - Leverage"
            Case "TQL"
                retval = base & "TQL - Express Leverage"
            Case "TST"
                retval = base & "Transit"
            Case "RIE"
                retval = base & "IE"
            Case "TDI"
                retval = base & "District"
            Case "TAL"
                retval = base & "Altos"
            Case "TFF"
                retval = base & "Ledger"

            Case "RSS"
                retval = base & "Beside Storage"
            Case "HHN"
                retval = base & "Compose"
            Case "HAW"
                retval = base & "UniGroup Too"
            Case "HAN"
                retval = base & "Premise"
            Case "HPT"
                retval = base & "Patterns"

            Case "A47"
                retval = base & "DNA"
            Case "A70"
                retval = base & "DNA California"
            Case "A44"
                retval = base & "Stride"
            Case "HND"
                retval = base & "HON Abound"
            Case "MTX"
                retval = base & "AIS Matrix"
            Case "HFT"
                retval = base & "Canvas"
            Case "HEI"
                retval = base & "Ethospace"

            Case Else
                ' An unknown code gives a bare "???" with no prefix. A "???" written by
                ' CreateIniFile also ends up here.
                retval = "???"
        End Select
        Return retval
    End Function

End Class
