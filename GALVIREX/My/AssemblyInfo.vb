' The builder's file version: strVersion, shown in About and written as Version= in every saved
' .pty (Load_PTY reads a file below version 3 as the old format). v5.3.0 is the version the code
' names (frmBuilder.LoadAndClose.vb:216, 274).
<Assembly: System.Reflection.AssemblyFileVersion("5.3.0.0")>
