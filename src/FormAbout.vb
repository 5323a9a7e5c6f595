''' <summary>
''' Fills the about window's labels from the application's assembly information when it loads,
''' putting Chinese captions before the version and the author, and closes the window when OK is
''' clicked.
''' </summary>
Public Class FormAbout

    ''' <summary>
    ''' 窗体加载时显示程序的名称、版本和作者
    ''' </summary>
    Private Sub FormAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = "版本 " & My.Application.Info.Version.ToString
        LabelCompanyName.Text = "作者：" & My.Application.Info.CompanyName
    End Sub

    ''' <summary>
    ''' 确定按钮点击时关闭窗体
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
