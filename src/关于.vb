''' <summary>
''' An About dialog that shows a fixed HTML page in a WebBrowser control. The page lists the
''' program's features and includes the running application's version. Its close button dismisses
''' the dialog.
''' </summary>
Public Class 关于

    Private Sub 关于_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The page is one literal string with Application.ProductVersion spliced into the title.
        ' Its inline CSS sets the page and card padding; the embedded comments mark which numbers
        ' control the left margins.
        Dim html As String = "
<html>
<head>
<meta http-equiv='Content-Type' content='text/html; charset=utf-8'/>
<style>
    /* 全局样式 */
    body {
        font-family: 微软雅黑;
        font-size: 14px;
        line-height: 1.8;
        padding-top: 25px;
        padding-right: 25px;
        padding-bottom: 25px;
        padding-left: 30px;  /* 整个页面左边距，改这个数字 */
        margin: 0;
        background-color: #f9f9f9;
        color: #333333;
    }
    
    /* 大标题 */
    .title {
        font-size: 22px;
        font-weight: bold;
        color: #2c3e50;
        text-align: center;
        margin-bottom: 15px;
        padding-bottom: 15px;
        border-bottom: 2px solid #3498db;
    }
    
    /* 更新日期 */
    .update-date {
        font-size: 13px;
        color: #7f8c8d;
        text-align: center;
        margin-bottom: 25px;
    }
    
    /* 功能列表（白色卡片） */
    .feature-list {
        background-color: white;
        padding-top: 20px;
        padding-right: 20px;
        padding-bottom: 20px;
        padding-left: 5px;  /* 卡片内部左边距，改这个数字 */
        border-radius: 8px;
        box-shadow: 0 2px 5px rgba(0,0,0,0.1);
    }
    
    .feature-list li {
        margin-bottom: 10px;
        list-style-type: disc;
        margin-left: 20px;
    }
</style>
</head>
<body>

<div class='title'>作业批量打印 " & Application.ProductVersion & "</div>

<div class='update-date'>最后更新日期：2026.6.9</div>

<div class='feature-list'>
    <ul>
        <li>支持PDF、Word、Wps文件的批量打印</li>
        <li>自动识别页数、尺寸及加密状态</li>
        <li>使用SumatraPDF内核实现PDF打印，支持权限加密PDF</li>
        <li>使用Microsoft Word实现文档打印，支持常见Word格式</li>
        <li>使用Kingsoft Wps实现文档打印，支持常见Wps格式</li>
        <li>右键菜单提供详细信息查看、PDF加密等功能</li>
        <li>统计信息可导出为CSV文件，方便管理和分析</li>
    </ul>
</div>

</body>
</html>
"

        ' Assigning DocumentText renders the string directly, so no file or URL is loaded.
        WebBrowser1.DocumentText = html

    End Sub

    ''' <summary>
    ''' Closing the dialog is the only action the button performs.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
