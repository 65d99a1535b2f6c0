''' <summary>
''' Starts the form named by the first argument (frmFKHZB, frmRKHZB, frmRKNRA or frmRKNRM); frmFKHZB without one.
''' </summary>
Module Program
    Sub Main(ByVal args() As String)
        Application.Run(CType(Activator.CreateInstance(Type.GetType("drabeDex." & If(args.Length > 0, args(0), "frmFKHZB"), True)), Form))
    End Sub
End Module
