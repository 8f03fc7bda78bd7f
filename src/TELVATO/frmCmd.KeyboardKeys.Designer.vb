Namespace TELVATO
Partial Class frmCmd
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnKey44 As System.Windows.Forms.Button
    Friend WithEvents btnKey43 As System.Windows.Forms.Button
    Friend WithEvents btnKey42 As System.Windows.Forms.Button
    Friend WithEvents btnKey41 As System.Windows.Forms.Button
    Friend WithEvents btnKey40 As System.Windows.Forms.Button
    Friend WithEvents btnKey39 As System.Windows.Forms.Button
    Friend WithEvents btnKey48 As System.Windows.Forms.Button
    Friend WithEvents btnKey50 As System.Windows.Forms.Button
    Friend WithEvents btnKey37 As System.Windows.Forms.Button
    Friend WithEvents btnKey31 As System.Windows.Forms.Button
    Friend WithEvents btnKey30 As System.Windows.Forms.Button
    Friend WithEvents btnKey29 As System.Windows.Forms.Button
    Friend WithEvents btnKey28 As System.Windows.Forms.Button
    Friend WithEvents btnKey27 As System.Windows.Forms.Button
    Friend WithEvents btnKey73 As System.Windows.Forms.Button
    Friend WithEvents btnKey67 As System.Windows.Forms.Button
    Friend WithEvents btnKey94 As System.Windows.Forms.Button
    Friend WithEvents btnKey87 As System.Windows.Forms.Button
    Friend WithEvents btnKey80 As System.Windows.Forms.Button
    Friend WithEvents btnKey72 As System.Windows.Forms.Button
    Friend WithEvents btnKey66 As System.Windows.Forms.Button
    Friend WithEvents btnKey93 As System.Windows.Forms.Button
    Friend WithEvents btnKey86 As System.Windows.Forms.Button
    Friend WithEvents btnKey79 As System.Windows.Forms.Button
    Friend WithEvents btnKey71 As System.Windows.Forms.Button
    Friend WithEvents btnKey65 As System.Windows.Forms.Button
    Friend WithEvents btnKey92 As System.Windows.Forms.Button
    Friend WithEvents btnKey85 As System.Windows.Forms.Button
    Friend WithEvents btnKey78 As System.Windows.Forms.Button
    Friend WithEvents btnKey77 As System.Windows.Forms.Button
    Friend WithEvents btnKey64 As System.Windows.Forms.Button
    Friend WithEvents btnKey91 As System.Windows.Forms.Button
    Friend WithEvents btnKey84 As System.Windows.Forms.Button
    Friend WithEvents btnKey76 As System.Windows.Forms.Button
    Friend WithEvents btnKey70 As System.Windows.Forms.Button
    Friend WithEvents btnKey63 As System.Windows.Forms.Button
    Friend WithEvents btnKey128 As System.Windows.Forms.Button
    Friend WithEvents btnKey127 As System.Windows.Forms.Button
    Friend WithEvents btnKey126 As System.Windows.Forms.Button
    Friend WithEvents btnKey125 As System.Windows.Forms.Button
    Friend WithEvents btnKey124 As System.Windows.Forms.Button
    Friend WithEvents btnKey123 As System.Windows.Forms.Button
    Friend WithEvents btnKey122 As System.Windows.Forms.Button
    Friend WithEvents btnKey121 As System.Windows.Forms.Button
    Friend WithEvents btnKey120 As System.Windows.Forms.Button
    Friend WithEvents btnKey119 As System.Windows.Forms.Button
    Friend WithEvents btnKey118 As System.Windows.Forms.Button
    Friend WithEvents btnKey117 As System.Windows.Forms.Button
    Friend WithEvents btnKey116 As System.Windows.Forms.Button
    Friend WithEvents btnKey115 As System.Windows.Forms.Button
End Class
End Namespace
