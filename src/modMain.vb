''' <summary>
''' Holds shared module-level state and a decimal rounding helper.
''' </summary>
Module modMain

    Public Function Round(ByVal d As Double, ByVal iDesimal As Integer) As Double
        ' Halves round upward because Int floors, so 1.25 at one decimal gives Int(12.5 + 0.5) /
        ' 10 = 1.3, and -1.25 gives -1.2.
        Return Int((d * (10 ^ iDesimal)) + 0.5) / 10 ^ iDesimal

    End Function

    Public gbNoTXTChangeTrig As Boolean = False
    Public objPPTApp As Microsoft.Office.Interop.PowerPoint.Application

    Public gSlideHeight_150 As Integer
    Public gSlideWidth_150 As Integer

End Module
