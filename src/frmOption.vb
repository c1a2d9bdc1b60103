' Lets the user view and edit hospital details, the printer name and a check character, all held
' in shared variables. Load copies those variables into the controls, Save copies them back and
' calls Put_Sys before closing, and the ORCA button refills most hospital fields from an ORCA API
' call.
Option Explicit On

Public Class frmOption
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdORCA_Click(sender As Object, e As EventArgs) Handles cmdORCA.Click

        Dim strAns As String = ""

        ' The three listed hosts and ap-proxy.glorca.orcamo.jp take the cloud call; any other host
        ' takes the on-premises call.
        If strORCA_HOST <> "ap-proxy.orca-ng.org" AndAlso
                strORCA_HOST <> "sms.orca-ng.org" AndAlso
                strORCA_HOST <> "sms.orca.orcamo.jp/rpc/" Then
            'オンプレとみなす
            If strORCA_HOST = "ap-proxy.glorca.orcamo.jp" Then
                '　OrcaMOとみなす
                strAns = ORCA_API_Get_Hospital_Infomation_Cloud()
            Else
                strAns = ORCA_API_Get_Hospital_Infomation()
            End If
        Else
            '違えば　NGクラウド　と みなす
            strAns = ORCA_API_Get_Hospital_Infomation_Cloud()
        End If
        ' Only the exact reply "OK" counts as success; the fields are then refilled from the
        ' shared hospital variables, and the second doctor field is not refreshed.
        If strAns = "OK" Then
            txtAddress.Text = strHospitalAddress
            txtName.Text = strHospitalName
            txtDoctor1.Text = strHospitalDoctor1
            txtTel.Text = strHospitalTel
            txtFax.Text = strHospitalFax
        Else
            ' Any other reply is appended to the message as its reason.
            MessageBox.Show("取得できませんでした。" & strAns, "取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        Dim iRet As Integer = 0

        strHospitalAddress = txtAddress.Text
        strHospitalName = txtName.Text
        strHospitalDoctor1 = txtDoctor1.Text
        strHospitalDoctor2 = txtDoctor2.Text
        strHospitalTel = txtTel.Text
        strHospitalFax = txtFax.Text

        strPrinterName = cmbPrinter.Text
        strCheckChar = txtCheckChar.Text

        ' Put_Sys runs after every shared variable is assigned, so it sees the edited values.
        iRet = Put_Sys()

        Me.Close()

    End Sub

    Private Sub frmOption_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim iRet As Integer = 0

        Me.Icon = frmMain.Icon

        txtAddress.Text = strHospitalAddress
        txtName.Text = strHospitalName
        txtDoctor1.Text = strHospitalDoctor1
        txtDoctor2.Text = strHospitalDoctor2
        txtTel.Text = strHospitalTel
        txtFax.Text = strHospitalFax

        iRet = Add_PrinterName2WAKOComb(Me.cmbPrinter)

        cmbPrinter.Text = strPrinterName
        txtCheckChar.Text = strCheckChar

    End Sub
End Class
