Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every activation of the form, so coming back to this window re-reads the shapes for
    ''' the selected tab.
    ''' </summary>
    Private Sub frmMain_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        read_all()

    End Sub

    Public Sub read_all()
        Try
            Debug.WriteLine("Enter Main Activated")

            ' While the flag is set, any nested call returns here at once, so a re-entry during a
            ' refresh reads no shapes.
            If gbNoTXTChangeTrig Then
                Debug.WriteLine("Skipping Main Activated")
                Exit Sub
            End If

            'Triggers settext to avoid retriggering this routine
            gbNoTXTChangeTrig = True

            ' Runs before the Select Case, ahead of any tab's shape reading.
            Call Detect_powerpoint()

            ' Index 0 is buttons, 1 is backgrounds and 2 is the 3D tab; any other index only shows
            ' a message.
            Select Case Tab.SelectedIndex
                Case 0
                    ' Buttons
                    Call read_shapes_tab_1()
                Case 1
                    ' Backgrounds
                    Call read_shapes_tab_2()
                Case 2
                    ' 3D Tab
                    ' first check if we are in the status intitalized 3D status
                    Call check_3Dstatus_shapes()
                    ' Called only after check_3Dstatus_shapes has run for this tab.
                    Call read_shapes_tab_3()
                Case Else
                    MsgBox("Unknown Tab index")
            End Select
            ' Runs after the Select Case, even after the "Unknown Tab index" message.
            enable_buttons()

            gbNoTXTChangeTrig = False
            Debug.WriteLine("Leaving Main Activated")
        Catch ex As Exception
            ' Exceptions are shown in a message box and not rethrown; the flag is cleared, so the next
            ' activation reads the shapes again.
            gbNoTXTChangeTrig = False
            MsgBox("Error in Activation routine: " & ex.ToString)
        End Try
    End Sub

    'Main routine to read the shapes and get all properties and get them placed in the 
    'proper format

    Public Sub get_shapes_and_process()
        ' Fixed order: read the clipboard, then find the transparent borders, then scale and crop.
        read_clipboard()
        detect_transparant_boarders()
        scale_and_crop()
    End Sub

End Class
