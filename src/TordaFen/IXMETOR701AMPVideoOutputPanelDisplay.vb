' Sets the captions of tabs, group boxes and labels on the video output form according to the
' current UI culture. Japanese text is used when the culture is exactly ja-JP, and English
' otherwise. Controls are reached by tab position and by their field names on the form, so
' renaming or reordering them there needs matching changes here.
Imports System.Windows.Forms

Namespace TordaFen
Public Class IXMETOR701AMPVideoOutputPanelDisplay

    Public Sub SetText(form As frmVideoOutput)
        Dim language As String = Globalization.CultureInfo.CurrentUICulture.ToString
        ' Only the exact name ja-JP matches. The neutral ja culture and any other variant fall
        ' into the English branch.
        If language = "ja-JP" Then
            form.TabControl1.TabPages(0).Text = "出力画角"
            form.TabControl1.TabPages(1).Text = "画質調整"
            form.TabControl1.TabPages(2).Text = "出力設定"
            form.GroupBox2.Text = "クロップ"
            form.GroupBox42.Text = "クロップ"
            form.GroupBox46.Text = "クロップ"
            form.GroupBox50.Text = "クロップ"
            form.GroupBox54.Text = "クロップ"
            form.GroupBox58.Text = "クロップ"
            form.GroupBox62.Text = "クロップ"

        Else
            form.TabControl1.TabPages(0).Text = "Output Image"
            form.TabControl1.TabPages(1).Text = "Picture Adjustment"
            form.TabControl1.TabPages(2).Text = "Output Setting"

            ' The English branch also sets the aspect ratio labels and GroupBox35, which the
            ' Japanese branch leaves as designed.
            form.Label32.Text = "Aspect Ratio"
            form.GroupBox2.Text = "Crop"
            form.Label188.Text = "Aspect Ratio"
            form.Label189.Text = "Aspect Ratio Control"
            form.GroupBox35.Text = "Crop"
            form.Label129.Text = "Aspect Ratio"
            form.Label153.Text = "Aspect Ratio"
            form.Label165.Text = "Aspect Ratio"
            form.Label173.Text = "Aspect Ratio"
            form.Label195.Text = "Aspect Ratio"
            form.Label207.Text = "Aspect Ratio"
            form.Label127.Text = "Aspect Ratio Control"
            form.Label139.Text = "Aspect Ratio Control"
            form.Label163.Text = "Aspect Ratio Control"
            form.Label171.Text = "Aspect Ratio Control"
            form.Label193.Text = "Aspect Ratio Control"
            form.Label205.Text = "Aspect Ratio Control"

            form.GroupBox42.Text = "Crop"
            form.GroupBox46.Text = "Crop"
            form.GroupBox50.Text = "Crop"
            form.GroupBox54.Text = "Crop"
            form.GroupBox58.Text = "Crop"
            form.GroupBox62.Text = "Crop"
        End If
    End Sub
End Class
End Namespace
