''' <summary>
''' Loads tile frame and stack bitmaps embedded in the executing assembly into public arrays that
''' other code reads by index. Each private name array lines up by index with its public Bitmap
''' array, and each array is declared by upper bound to hold exactly its names (Bitmap(5) gives six
''' slots for six names). Load_imgBaseFrame fills the base pairs and then calls the stack, glass and
''' open-base loaders, so one call fills every array. Until a loader runs, the arrays hold Nothing.
''' </summary>
Module mBtmap
    Public imgBaseFrame() As Bitmap = New Bitmap(5) {}
    Private imgBaseFrameName() As String = New String() {"Base34.bmp", "Base42.bmp", _
    "Base50.bmp", "Base58.bmp", "Base66.bmp", _
    "Base74.bmp"}
    Public imgBaseFrame_a() As Bitmap = New Bitmap(5) {}
    Private imgBaseFrameName_a() As String = New String() {"Base34a.bmp", "Base42a.bmp", _
        "Base50a.bmp", "Base58a.bmp", "Base66a.bmp", _
        "Base74a.bmp"}

    ''' <summary>
    ''' Glass frames start at the 42 size, so glass index 0 lines up with base index 1, not base
    ''' index 0.
    ''' </summary>
    Public imgGlassFrame() As Bitmap = New Bitmap(4) {}
    Private imgGlassFrameName() As String = New String() {"Base42G.bmp", "Base50G.bmp", _
    "Base58G.bmp", "Base66G.bmp", "Base74G.bmp"}


    Public imgOpenBaseFrame() As Bitmap = New Bitmap(5) {}
    Private imgOpenBaseFrameName() As String = New String() {"OpenBase34.bmp", "OpenBase42.bmp", _
    "OpenBase50.bmp", "OpenBase58.bmp", "OpenBase66.bmp", _
    "OpenBase74.bmp"}
    Public imgOpenBaseFrame_a() As Bitmap = New Bitmap(5) {}
    Private imgOpenBaseFrameName_a() As String = New String() {"OpenBase34a.bmp", "OpenBase42a.bmp", _
       "OpenBase50a.bmp", "OpenBase58a.bmp", "OpenBase66a.bmp", _
       "OpenBase74a.bmp"}

    Public imgGlassFrame0() As Bitmap = New Bitmap(4) {}
    Private imgGlassFrameName0() As String = New String() {"Base42G0.bmp", "Base50G0.bmp", _
       "Base58G0.bmp", "Base66G0.bmp", "Base74G0.bmp"}

    Public imgGlassFrame0_a() As Bitmap = New Bitmap(4) {}
    Private imgGlassFrameName0_a() As String = New String() {"Base42Ga.bmp", "Base50Ga.bmp", _
       "Base58Ga.bmp", "Base66Ga.bmp", "Base74Ga.bmp"}

    Public imgStack() As Bitmap = New Bitmap(2) {}
    Private imgStackName() As String = New String() {"Stack16.bmp", _
        "GlassStack16.bmp", "Stack24.bmp"}
    Public imgStack_a() As Bitmap = New Bitmap(2) {}
    ''' <summary>
    ''' Index 1 reuses Stack16a.bmp, so the glass stack's alternate image is a second copy of the
    ''' plain 16 alternate.
    ''' </summary>
    Private imgStackName_a() As String = New String() {"Stack16a.bmp", _
        "Stack16a.bmp", "Stack24a.bmp"}

    Public Sub Load_imgBaseFrame()
        Dim mIO As IO.Stream
        ' Resources are looked up as the assembly name, a dot and the file name. A name that does
        ' not match gives a Nothing stream, and New Bitmap then throws, stopping the rest of the
        ' loading.
        Dim ASM As String = Reflection.Assembly.GetExecutingAssembly().GetName().Name.ToString()
        Dim I As Integer
        For I = 0 To imgBaseFrameName.Length - 1
            mIO = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ASM & "." & imgBaseFrameName(I))
            ' The stream is not closed because a Bitmap built from a stream needs that stream to
            ' stay open while the Bitmap is in use.
            imgBaseFrame(I) = New Bitmap(mIO)

            mIO = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ASM & "." & imgBaseFrameName_a(I))
            imgBaseFrame_a(I) = New Bitmap(mIO)

        Next

        ' The other three loaders run only after all six base pairs load.
        Call Load_imgStack()
        Call Load_imgGlassFrame()
        Call Load_imgOpenBaseFrame()

    End Sub


    Public Sub Load_imgOpenBaseFrame()
        Dim mIO As IO.Stream
        Dim ASM As String = Reflection.Assembly.GetExecutingAssembly().GetName().Name.ToString()
        Dim I As Integer
        For I = 0 To imgOpenBaseFrameName.Length - 1
            mIO = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ASM & "." & imgOpenBaseFrameName(I))
            imgOpenBaseFrame(I) = New Bitmap(mIO)

            mIO = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ASM & "." & imgOpenBaseFrameName_a(I))
            imgOpenBaseFrame_a(I) = New Bitmap(mIO)

        Next

    End Sub

    Private Sub Load_imgStack()
        Dim mIO As IO.Stream
        Dim ASM As String = Reflection.Assembly.GetExecutingAssembly().GetName().Name.ToString()
        Dim I As Integer
        For I = 0 To imgStackName.Length - 1
            mIO = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ASM & "." & imgStackName(I))
            imgStack(I) = New Bitmap(mIO)

            mIO = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ASM & "." & imgStackName_a(I))
            imgStack_a(I) = New Bitmap(mIO)

        Next

    End Sub

    Private Sub Load_imgGlassFrame()
        Dim mIO As IO.Stream
        Dim ASM As String = Reflection.Assembly.GetExecutingAssembly().GetName().Name.ToString()
        Dim I As Integer
        ' The loop is bounded by imgGlassFrameName but also indexes the two G0 name arrays, so all
        ' three must keep the same length. No alternate array exists for imgGlassFrame itself.
        For I = 0 To imgGlassFrameName.Length - 1
            mIO = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ASM & "." & imgGlassFrameName(I))
            imgGlassFrame(I) = New Bitmap(mIO)
            mIO = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ASM & "." & imgGlassFrameName0(I))
            imgGlassFrame0(I) = New Bitmap(mIO)
            mIO = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ASM & "." & imgGlassFrameName0_a(I))
            imgGlassFrame0_a(I) = New Bitmap(mIO)
        Next

    End Sub
End Module
