' Shows unit icons for up to four blocks of ten labels, and shows startfenster again when the form
' closes. The bilder method takes a people index (Volk) that picks a run of ten consecutively
' numbered GIF files, and a block selector (offdeff) that picks which ten labels receive them.
' Because System.Drawing.Image is imported, its shared FromFile method can be called unqualified.
' The icon paths are relative, so they resolve against the process's current working directory.
Imports System.Drawing.Image
Imports System.Drawing

Partial Public Class Kampfsimulator
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Closing fires before the form is gone, so startfenster is shown again while this window is
    ''' still closing. This handler never sets e.Cancel.
    ''' </summary>
    Private Sub Kampfsimulator_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        startfenster.show()
    End Sub

    ''' <summary>
    ''' Assigns icon file number 10 * Volk + position, where position runs from 1 for the first
    ''' label of a block to 10 for the last. For example, Volk = 2 and the third label gives
    ''' Icons/23.gif. Any Volk other than 0, 1 or 2, or any offdeff other than 1 to 4, falls through
    ''' every branch and leaves all labels unchanged. Image.FromFile throws if a file is missing or
    ''' unreadable. The labels before it in the block then keep their new icons and the rest keep
    ''' their old ones.
    ''' </summary>
    Sub bilder(ByVal Volk As Short, ByVal offdeff As Short)
        ' Block 1 is Label1 through Label10.
        If offdeff = 1 Then
            ' People index 0 uses files 1 to 10.
            If Volk = 0 Then
                Label1.Image = FromFile("Icons/1.gif")
                Label2.Image = FromFile("Icons/2.gif")
                Label3.Image = FromFile("Icons/3.gif")
                Label4.Image = FromFile("Icons/4.gif")
                Label5.Image = FromFile("Icons/5.gif")
                Label6.Image = FromFile("Icons/6.gif")
                Label7.Image = FromFile("Icons/7.gif")
                Label8.Image = FromFile("Icons/8.gif")
                Label9.Image = FromFile("Icons/9.gif")
                Label10.Image = FromFile("Icons/10.gif")
            ElseIf Volk = 1 Then
                ' People index 1 uses files 11 to 20, so each people index shifts the file range
                ' by ten.
                Label1.Image = FromFile("Icons/11.gif")
                Label2.Image = FromFile("Icons/12.gif")
                Label3.Image = FromFile("Icons/13.gif")
                Label4.Image = FromFile("Icons/14.gif")
                Label5.Image = FromFile("Icons/15.gif")
                Label6.Image = FromFile("Icons/16.gif")
                Label7.Image = FromFile("Icons/17.gif")
                Label8.Image = FromFile("Icons/18.gif")
                Label9.Image = FromFile("Icons/19.gif")
                Label10.Image = FromFile("Icons/20.gif")
            ElseIf Volk = 2 Then
                ' People index 2 uses files 21 to 30, the highest numbers this method loads.
                Label1.Image = FromFile("Icons/21.gif")
                Label2.Image = FromFile("Icons/22.gif")
                Label3.Image = FromFile("Icons/23.gif")
                Label4.Image = FromFile("Icons/24.gif")
                Label5.Image = FromFile("Icons/25.gif")
                Label6.Image = FromFile("Icons/26.gif")
                Label7.Image = FromFile("Icons/27.gif")
                Label8.Image = FromFile("Icons/28.gif")
                Label9.Image = FromFile("Icons/29.gif")
                Label10.Image = FromFile("Icons/30.gif")
            End If

        ElseIf offdeff = 2 Then
            ' Block 2 is label11 through Label20. The mixed casing of these names is harmless
            ' because Visual Basic identifiers are case-insensitive.
            If Volk = 0 Then
                ' These are the same files as block 1 for people index 0. Two blocks given the
                ' same Volk therefore show identical icons, and each assignment loads a separate
                ' Image instance from disk.
                label11.Image = FromFile("Icons/1.gif")
                label12.Image = FromFile("Icons/2.gif")
                label13.Image = FromFile("Icons/3.gif")
                Label14.Image = FromFile("Icons/4.gif")
                label15.Image = FromFile("Icons/5.gif")
                label16.Image = FromFile("Icons/6.gif")
                label17.Image = FromFile("Icons/7.gif")
                label18.Image = FromFile("Icons/8.gif")
                label19.Image = FromFile("Icons/9.gif")
                Label20.Image = FromFile("Icons/10.gif")
            ElseIf Volk = 1 Then
                label11.Image = FromFile("Icons/11.gif")
                label12.Image = FromFile("Icons/12.gif")
                label13.Image = FromFile("Icons/13.gif")
                Label14.Image = FromFile("Icons/14.gif")
                label15.Image = FromFile("Icons/15.gif")
                label16.Image = FromFile("Icons/16.gif")
                label17.Image = FromFile("Icons/17.gif")
                label18.Image = FromFile("Icons/18.gif")
                label19.Image = FromFile("Icons/19.gif")
                Label20.Image = FromFile("Icons/20.gif")
            ElseIf Volk = 2 Then
                label11.Image = FromFile("Icons/21.gif")
                label12.Image = FromFile("Icons/22.gif")
                label13.Image = FromFile("Icons/23.gif")
                Label14.Image = FromFile("Icons/24.gif")
                label15.Image = FromFile("Icons/25.gif")
                label16.Image = FromFile("Icons/26.gif")
                label17.Image = FromFile("Icons/27.gif")
                label18.Image = FromFile("Icons/28.gif")
                label19.Image = FromFile("Icons/29.gif")
                Label20.Image = FromFile("Icons/30.gif")
            End If

        ElseIf offdeff = 3 Then
            ' Block 3 is Label30 through Label39. The control numbers skip from Label20 to
            ' Label30, so the label number cannot be computed from the block number by a single
            ' stride.
            If Volk = 0 Then
                ' Each label's position within the block, not its control number, decides the
                ' file. Label30 takes the first file of the people index's range.
                Label30.Image = FromFile("Icons/1.gif")
                Label31.Image = FromFile("Icons/2.gif")
                Label32.Image = FromFile("Icons/3.gif")
                Label33.Image = FromFile("Icons/4.gif")
                Label34.Image = FromFile("Icons/5.gif")
                Label35.Image = FromFile("Icons/6.gif")
                Label36.Image = FromFile("Icons/7.gif")
                Label37.Image = FromFile("Icons/8.gif")
                Label38.Image = FromFile("Icons/9.gif")
                Label39.Image = FromFile("Icons/10.gif")
            ElseIf Volk = 1 Then
                Label30.Image = FromFile("Icons/11.gif")
                Label31.Image = FromFile("Icons/12.gif")
                Label32.Image = FromFile("Icons/13.gif")
                Label33.Image = FromFile("Icons/14.gif")
                Label34.Image = FromFile("Icons/15.gif")
                Label35.Image = FromFile("Icons/16.gif")
                Label36.Image = FromFile("Icons/17.gif")
                Label37.Image = FromFile("Icons/18.gif")
                Label38.Image = FromFile("Icons/19.gif")
                Label39.Image = FromFile("Icons/20.gif")
            ElseIf Volk = 2 Then
                Label30.Image = FromFile("Icons/21.gif")
                Label31.Image = FromFile("Icons/22.gif")
                Label32.Image = FromFile("Icons/23.gif")
                Label33.Image = FromFile("Icons/24.gif")
                Label34.Image = FromFile("Icons/25.gif")
                Label35.Image = FromFile("Icons/26.gif")
                Label36.Image = FromFile("Icons/27.gif")
                Label37.Image = FromFile("Icons/28.gif")
                Label38.Image = FromFile("Icons/29.gif")
                Label39.Image = FromFile("Icons/30.gif")
            End If
        ElseIf offdeff = 4 Then
            ' Block 4 is Label43 through Label52, again not contiguous with block 3.
            If Volk = 0 Then
                Label43.Image = FromFile("Icons/1.gif")
                Label44.Image = FromFile("Icons/2.gif")
                Label45.Image = FromFile("Icons/3.gif")
                Label46.Image = FromFile("Icons/4.gif")
                Label47.Image = FromFile("Icons/5.gif")
                Label48.Image = FromFile("Icons/6.gif")
                Label49.Image = FromFile("Icons/7.gif")
                Label50.Image = FromFile("Icons/8.gif")
                Label51.Image = FromFile("Icons/9.gif")
                Label52.Image = FromFile("Icons/10.gif")
            ElseIf Volk = 1 Then
                ' Label43 gets 11.gif here, matching the first label of every other block when
                ' Volk is 1.
                Label43.Image = FromFile("Icons/11.gif")
                Label44.Image = FromFile("Icons/12.gif")
                Label45.Image = FromFile("Icons/13.gif")
                Label46.Image = FromFile("Icons/14.gif")
                Label47.Image = FromFile("Icons/15.gif")
                Label48.Image = FromFile("Icons/16.gif")
                Label49.Image = FromFile("Icons/17.gif")
                Label50.Image = FromFile("Icons/18.gif")
                Label51.Image = FromFile("Icons/19.gif")
                Label52.Image = FromFile("Icons/20.gif")
            ElseIf Volk = 2 Then
                ' The last case loads files 21 to 30 into block 4. After it, control leaves both
                ' If chains and the method returns without refreshing anything else.
                Label43.Image = FromFile("Icons/21.gif")
                Label44.Image = FromFile("Icons/22.gif")
                Label45.Image = FromFile("Icons/23.gif")
                Label46.Image = FromFile("Icons/24.gif")
                Label47.Image = FromFile("Icons/25.gif")
                Label48.Image = FromFile("Icons/26.gif")
                Label49.Image = FromFile("Icons/27.gif")
                Label50.Image = FromFile("Icons/28.gif")
                Label51.Image = FromFile("Icons/29.gif")
                Label52.Image = FromFile("Icons/30.gif")
            End If
        End If
    End Sub
End Class
