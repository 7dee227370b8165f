''' <summary>
''' Nothing in this class adds items to ListBox1; Form1 fills it through the default instance of this form.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Load runs when the form is first shown; closing disposes Form1's default instance, so the
    ''' next access creates a new one and this handler runs again.
    ''' </summary>
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' MsgBox is modal, so the form only appears after the user dismisses this box. The path in
        ' the text is a fixed string, and nothing here reads or loads that file.
        MsgBox("there was an error while trying to load: C:\Windows\System32\historysaver.dll reinstalling the program may fix this problem", MsgBoxStyle.Critical, "4t4fgr")
    End Sub

    ''' <summary>
    ''' FormClosing fires on every close, including a close from Form1 or application exit. e.Cancel
    ''' is left False, so the form always closes once the box is dismissed.
    ''' </summary>
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Nothing is saved here: the items in ListBox1 are not written anywhere, and the handler
        ' only shows this fixed text before returning.
        MsgBox("failed to save history to memoryq86#RGF#QB*^&TRBT*^&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&moryq86#RGF#QB*^&TRBT*^&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&#T*B&^T)*B&^G QWR)T*GBFT*)BG&^T#T*)T*B*TB*)TB)TB&^T^&)*T&RT&^B*&", MsgBoxStyle.Critical, "436ttt6g34432t89t34t76")
    End Sub
End Class
