Partial Public NotInheritable Class SplashScreen1

    'このフォームはアプリケーションのスプラッシュ スクリーンとして使われています。 
    'アプリケーションの情報は [プロジェクトのプロパティ] ダイアログ ([プロジェクト] メニュー) に基づ
    '自動的に読み込まれます。

    '重要！フォームのデザイナーでフォームの外観を変更自在です。
    'コード エディターでは、アセンブリ情報の手動による更新がすべて行われます。

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'プロジェクトのアセンブリ情報をスプラッシュ スクリーンに設定します。
        '[プロジェクトのプロパティ] ダイアログで [アセンブリ情報] に加えられた変更を反映するた
        'アセンブリ情報のプロパティを編集するには、ソリューション エクスプローラの [マイ プロジェ
        '[アセンブリ情報] ボタンをクリックして [プロジェクトのプロパティ] ダイアログ ボックスを開
        '[アセンブリ情報] ダイアログで変更を行ってください。
        'アプリケーションのタイトル
        If My.Application.Info.Title <> "" Then
            ' The title comes from the assembly's Title attribute whenever it is set.
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' With no Title attribute, the assembly name without its extension is shown instead.
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        'フォームのテキストへバージョン情報をビルドします。
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        'Copyright 情報
        Copyright.Text = My.Application.Info.Copyright & " " & My.Application.Info.CompanyName
    End Sub

End Class
