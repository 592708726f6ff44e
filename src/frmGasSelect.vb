' Dialog for choosing a gas for one unit. It shows the unit ID and current gas, and fills the gas
' list from the chosen category through frmMain.mGasList and frmMain.mGasTable. On Write it stores
' the chosen gas's table index in frmMain.ChangeGasNumber and closes with DialogResult OK.
Option Strict On
Option Explicit On
Public Class frmGasSelect
    Private mUnitID As String
    Private mGas As String
    Private mVer As Integer


    ''' <summary>
    ''' The values are kept for Load. _ver is compared there with frmMain.FUNC5V_ENABLE_VER.
    ''' </summary>
    Public Sub New(ByVal _id As String, ByVal _gas As String, ByVal _ver As Integer)
        InitializeComponent()
        mUnitID = _id
        mGas = _gas
        mVer = _ver
    End Sub

    Private Sub frmGasSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The value is appended, so the label's design-time text works as a prefix.
        lblUnitID.Text &= mUnitID
        lblPresentGas.Text &= mGas
        If mVer < frmMain.FUNC5V_ENABLE_VER Then '2011/4/11
            ' If the index was -1, setting it to 0 raises SelectedIndexChanged and fills the gas
            ' list before the combo is locked.
            cmbSelectGasCategory.SelectedIndex = 0
            cmbSelectGasCategory.Enabled = False
        End If
    End Sub

    Private Sub cmbSelectGasCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSelectGasCategory.SelectedIndexChanged
        Dim sel As Integer = cmbSelectGasCategory.SelectedIndex
        ' mGasList(sel) holds indexes into mGasTable. For example, if it is {3, 5}, lastCnt is 1
        ' and the list shows mGasTable(3) and then mGasTable(5).
        Dim lastCnt As Integer = frmMain.mGasList(sel).Length - 1
        ' The selection is cleared first, so no item from the previous category stays selected.
        cmbSelectGas.SelectedIndex = -1
        cmbSelectGas.Items.Clear()

        For ii As Integer = 0 To lastCnt
            Dim gasIndex As Integer = frmMain.mGasList(sel)(ii)
            cmbSelectGas.Items.Add(frmMain.mGasTable(gasIndex))
        Next ii
    End Sub

    Private Sub btnSetptWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetptWrite.Click
        If cmbSelectGas.SelectedIndex <> -1 Then
            ' The number is the index of the first entry in mGasTable equal to the chosen item.
            ' Cancel closes without touching ChangeGasNumber, and without DialogResult OK.
            frmMain.ChangeGasNumber = Array.IndexOf(frmMain.mGasTable, cmbSelectGas.SelectedItem) 'make the string of gas readable for the unit
            DialogResult = DialogResult.OK
        Else
            ' The dialog stays open until a gas is picked or Cancel is pressed.
            cmbSelectGas.Focus()
        End If
    End Sub

    Private Sub btnSetptCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetptCancel.Click
        Close()
    End Sub

End Class
