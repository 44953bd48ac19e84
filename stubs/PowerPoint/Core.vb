' Stand-in for a running PowerPoint and its automation types: the Office core types that src/ uses.
Namespace Microsoft.Office.Core

    Public Enum MsoTriState
        msoTrue = -1
        msoFalse = 0
    End Enum

    Public Enum MsoBevelType
        msoBevelNone = 1
        msoBevelCircle = 3
        msoBevelSoftRound = 7
    End Enum

    Public Enum MsoZOrderCmd
        msoBringToFront = 0
        msoSendToBack = 1
        msoBringForward = 2
        msoSendBackward = 3
    End Enum

    ''' <summary>Runs ribbon commands by id on the stand-in's selection.</summary>
    Public Class CommandBars

        Public Sub ExecuteMso(ByVal idMso As String)
            Dim oSelection = New Microsoft.Office.Interop.PowerPoint.Selection()
            Select Case idMso
                Case "ObjectBringToFront"
                    oSelection.ShapeRange.ZOrder(MsoZOrderCmd.msoBringToFront)
                Case "ObjectSendToBack"
                    oSelection.ShapeRange.ZOrder(MsoZOrderCmd.msoSendToBack)
                Case "ObjectBringForward"
                    oSelection.ShapeRange.ZOrder(MsoZOrderCmd.msoBringForward)
                Case "ObjectSendBackward"
                    oSelection.ShapeRange.ZOrder(MsoZOrderCmd.msoSendBackward)
                ' Only these four ids act here, and any other id is just printed, while
                ' PowerPoint's ExecuteMso runs the built-in control that any valid id names.
                Case Else
                    Console.WriteLine("PowerPoint stand-in: ExecuteMso " & idMso & " is a command the stand-in does not rebuild")
            End Select
        End Sub

    End Class

End Namespace
