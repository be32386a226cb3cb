Namespace GALDEREN_SI
Public Class frmM_KMSkju
    ''' <summary>
    ''' Child forms whose tab pages this form hosts. Set_Control_Kws fills them, and it must run
    ''' before any other method here indexes them.
    ''' </summary>
    Dim frmKH() As frmM_KMSkju_H
    Dim frmKV() As frmM_KMSkju_V
    Public ToolStripStatusLabel1 As ToolStripStatusLabel

    Private Sub frmM_KMSkju_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Sub Set_Control_Kws(ByVal BkColor As Color, ByVal sw As Integer, ByVal Grid_On_BkColor As Color)

        ' ReDim with upper bound 1 gives two elements, which matches the fixed 0 To 1 loops
        ' further down.
        ReDim frmKH(1)
        For i As Integer = 0 To frmKH.Length - 1
            frmKH(i) = New frmM_KMSkju_H
            frmKH(i).Set_Control_Kws(i)
            ' The child gets the current reference to this form's status label. If the field is
            ' reassigned later, the children keep the old label.
            frmKH(i).ToolStripStatusLabel1 = ToolStripStatusLabel1
            frmKH(i).Tab_P030.BackColor = BkColor
        Next

        ReDim frmKV(1)
        For i As Integer = 0 To frmKV.Length - 1
            frmKV(i) = New frmM_KMSkju_V
            frmKV(i).Set_Control_Kws(i)
            frmKV(i).ToolStripStatusLabel1 = ToolStripStatusLabel1
            frmKV(i).Tab_P031.BackColor = BkColor
        Next

        ' タブページを追加
        Tab_C003.TabPages.Add(frmKH(0).Tab_P030)
        ' Pages are added in the interleaved order frmKH(0), frmKV(0), frmKH(1), frmKV(1), so the
        ' tabs alternate between the two child types.
        Tab_C003.TabPages.Add(frmKV(0).Tab_P031)
        Tab_C003.TabPages.Add(frmKH(1).Tab_P030)
        Tab_C003.TabPages.Add(frmKV(1).Tab_P031)

        For i As Integer = 0 To 1
            ' Grid setup runs only after all four pages are in Tab_C003.
            frmKH(i).Set_Grid_Combi(sw, Grid_On_BkColor)
            frmKV(i).Set_Grid_Combi(sw, Grid_On_BkColor)
        Next
    End Sub

    Public Sub Set_KWS(ByVal MFrm As frmMain, ByVal p As Integer, ByVal sw As Integer)
        ' sw 0 targets frmKH and sw 1 targets frmKV. Any other value does nothing. p must be 0 or
        ' 1.
        Select Case sw
            Case 0
                frmKH(p).Set_KWS(MFrm)
            Case 1
                frmKV(p).Set_KWS(MFrm)
        End Select

    End Sub

    Private Sub Set_Dsp(ByVal MFrm As frmMain)

        For i As Integer = 0 To 1
            frmKH(i).Set_Dsp(MFrm)
            frmKV(i).Set_Dsp(MFrm)
        Next
    End Sub

    Public Function Set_Tab_Enabled_Combi(ByVal p As Integer, ByVal sw As Integer, ByVal Grid As AEC_GRID, ByVal ChkB As CheckBox) As Object
        Dim count As Integer = 0
        ' Counts rows whose first cell is ticked. For example, 3 ticked out of 5 rows gives 3,
        ' which goes with ChkB.Checked to the chosen child and is returned boxed as Object.
        For i As Integer = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value = True Then
                count += 1
            End If
        Next

        Select Case sw
            Case 0
                frmKH(p).Set_Tab_Enabled_Combi(count, ChkB.Checked)
            Case 1
                frmKV(p).Set_Tab_Enabled_Combi(count, ChkB.Checked)
        End Select
        Return count

    End Function

    Public Sub SetTabData_KWS(ByVal MFrm As frmMain)
        Call Set_Dsp(MFrm)

        For i As Integer = 0 To 1
            Call frmKH(i).Set_Grid_Combi_Data()
            Call frmKV(i).Set_Grid_Combi_Data()
        Next

    End Sub

    ''' <summary>
    ''' Runs the same grid refresh as the other overload, but does not call Set_Dsp first.
    ''' </summary>
    Public Sub SetTabData_KWS()
        For i As Integer = 0 To 1
            Call frmKH(i).Set_Grid_Combi_Data()
            Call frmKV(i).Set_Grid_Combi_Data()
        Next

    End Sub

    Public Sub GetTabData_KWS(ByVal MFrm As frmMain, ByVal HkFrm() As FrmM_HkoSgn)

        For i As Integer = 0 To 1
            Call frmKH(i).Get_Grid_Combi_Data()
            Call frmKV(i).Get_Grid_Combi_Data()
        Next
    End Sub

    Public Function ChkTabData_KWS() As Integer

        Dim esw As Integer
        Dim erc As Integer = 0

        esw = 0
        ' The body runs once: erc and esw start at 0, and esw becomes 1 after the first pass.
        While (erc = 0 And esw = 0)

            For i As Integer = 0 To 1

                'Tabunmon条件
                erc += frmKH(i).ChkTabData_KWS()
                erc += frmKV(i).ChkTabData_KWS()
            Next
            esw = 1
        End While

        ' Sum of all four children's check results. It is 0 when every child returns 0.
        Return erc

    End Function

End Class
End Namespace
