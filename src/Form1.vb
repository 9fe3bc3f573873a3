' Connects the form's controls to one shared Codes object, which does the work. Clicks on the
' three search buttons and state changes on the Parents, Nature, Nature2, AimTokusei and Sametime
' check boxes are each forwarded to the Codes method of the same name, with no arguments. The
' remaining handlers keep focus behaviour local: entering any of the listed text inputs selects
' its whole contents. The only state the form holds is the Codes reference.
Imports System


Public Class Form1
  ''' <summary>
  ''' Created once with the form and reused by every forwarded handler, so whatever Codes keeps
  ''' between calls lasts as long as this form instance.
  ''' </summary>
  Private Codes As New Codes()

  ''' <summary>
  ''' The sender and event arguments are dropped. Nothing about the click reaches Codes, so whatever
  ''' values the search uses are not supplied from here.
  ''' </summary>
  Private Sub Search1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Search1.Click
    Codes.Search1_Click()
  End Sub

  Private Sub Search2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Search2.Click
    Codes.Search2_Click()
  End Sub

  ''' <summary>
  ''' CheckedChanged fires when the box is checked, when it is unchecked, and when code sets
  ''' Checked. The forwarded call therefore runs for either state and gets no hint of which one it
  ''' is.
  ''' </summary>
  Private Sub Parents_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Parents.CheckedChanged
    Codes.Parents_CheckedChanged()
  End Sub

  Private Sub Nature_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nature.CheckedChanged
    Codes.Nature_CheckedChanged()
  End Sub

  Private Sub Nature2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nature2.CheckedChanged
    Codes.Nature2_CheckedChanged()
  End Sub

  Private Sub AimTokusei_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AimTokusei.CheckedChanged
    Codes.AimTokusei_CheckedChanged()
  End Sub


  ''' <summary>
  ''' Enter fires whenever the box gains focus. SelectAll highlights the current text so the next
  ''' keystroke replaces the old value instead of adding to it. Every Enter handler below follows
  ''' this same pattern for its own control.
  ''' </summary>
  Private Sub FrameSta1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrameSta1.Enter
    FrameSta1.SelectAll()
  End Sub

  Private Sub FrameEnd1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrameEnd1.Enter
    FrameEnd1.SelectAll()
  End Sub

  Private Sub Hmin_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hmin.Enter
    Hmin.SelectAll()
  End Sub

  Private Sub Hmax_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hmax.Enter
    Hmax.SelectAll()
  End Sub

  Private Sub Amin_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Amin.Enter
    Amin.SelectAll()
  End Sub

  Private Sub Amax_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Amax.Enter
    Amax.SelectAll()
  End Sub

  Private Sub Bmin_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bmin.Enter
    Bmin.SelectAll()
  End Sub

  Private Sub Bmax_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bmax.Enter
    Bmax.SelectAll()
  End Sub

  Private Sub Cmin_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmin.Enter
    Cmin.SelectAll()
  End Sub

  Private Sub Cmax_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmax.Enter
    Cmax.SelectAll()
  End Sub

  Private Sub Dmin_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dmin.Enter
    Dmin.SelectAll()
  End Sub

  Private Sub Dmax_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dmax.Enter
    Dmax.SelectAll()
  End Sub

  Private Sub Smin_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Smin.Enter
    Smin.SelectAll()
  End Sub

  Private Sub Smax_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Smax.Enter
    Smax.SelectAll()
  End Sub

  ''' <summary>
  ''' The Handles clause binds each handler to exactly one control by name. If a control is renamed
  ''' or removed, its clause must be changed to match, or the handler stops compiling or firing.
  ''' </summary>
  Private Sub pH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pH.Enter
    pH.SelectAll()
  End Sub

  Private Sub pA_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pA.Enter
    pA.SelectAll()
  End Sub

  Private Sub pB_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pB.Enter
    pB.SelectAll()
  End Sub

  Private Sub pC_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pC.Enter
    pC.SelectAll()
  End Sub

  Private Sub pD_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pD.Enter
    pD.SelectAll()
  End Sub

  Private Sub pS_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pS.Enter
    pS.SelectAll()
  End Sub

  Private Sub sH_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles sH.Enter
    sH.SelectAll()
  End Sub

  Private Sub sA_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles sA.Enter
    sA.SelectAll()
  End Sub

  Private Sub sB_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles sB.Enter
    sB.SelectAll()
  End Sub

  Private Sub sC_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles sC.Enter
    sC.SelectAll()
  End Sub

  Private Sub sD_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles sD.Enter
    sD.SelectAll()
  End Sub

  Private Sub sS_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles sS.Enter
    sS.SelectAll()
  End Sub

  ''' <summary>
  ''' Same select-on-focus rule, applied here to the LID, TID3 and TID4 inputs.
  ''' </summary>
  Private Sub LID_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LID.Enter
    LID.SelectAll()
  End Sub

  Private Sub TID3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TID3.Enter
    TID3.SelectAll()
  End Sub

  Private Sub TID4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TID4.Enter
    TID4.SelectAll()
  End Sub

  ''' <summary>
  ''' The second pair of frame inputs uses the same select-on-focus behaviour as FrameSta1 and
  ''' FrameEnd1.
  ''' </summary>
  Private Sub FrameSta2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrameSta2.Enter
    FrameSta2.SelectAll()
  End Sub

  Private Sub FrameEnd2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FrameEnd2.Enter
    FrameEnd2.SelectAll()
  End Sub

  Private Sub HID_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HID.Enter
    HID.SelectAll()
  End Sub

  Private Sub TID1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TID1.Enter
    TID1.SelectAll()
  End Sub

  Private Sub TID2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TID2.Enter
    TID2.SelectAll()
  End Sub

  ''' <summary>
  ''' Forwarded like the other check boxes. It runs again on each toggle, so Codes sees every change
  ''' to this box.
  ''' </summary>
  Private Sub Sametime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sametime.CheckedChanged
    Codes.Sametime_CheckedChanged()
  End Sub

  ''' <summary>
  ''' The third search button forwards to Codes like the other two, with the event details dropped.
  ''' </summary>
  Private Sub Search3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Search3.Click
    Codes.Search3_Click()
  End Sub
End Class
