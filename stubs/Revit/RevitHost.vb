' Stand-in for the CAD host program (Revit) the program can run inside, which cannot be had here:
' only the handle of its main window, which owns the program's windows there. Standing alone, the
' handle stays zero. Compiled into the program (linked from src/RFIDVerification.vbproj).

Namespace Global.App.Singletons

    Friend NotInheritable Class RevitHost
        Public RevitHandle As IntPtr = IntPtr.Zero
    End Class

End Namespace
