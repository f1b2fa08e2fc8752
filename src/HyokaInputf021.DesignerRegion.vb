Partial Public Class HyokaInputf021
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form デザイナで生成されたコード "

    '== 改行トリガーが必要なPanel =======================
#End Region

End Class
