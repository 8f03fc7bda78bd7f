Namespace TordaFen
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnKey93 As System.Windows.Forms.Button
    Friend WithEvents btnKey67 As System.Windows.Forms.Button
    Friend WithEvents btnKey66 As System.Windows.Forms.Button
    Friend WithEvents btnKey73 As System.Windows.Forms.Button
    Friend WithEvents btnKey81 As System.Windows.Forms.Button
    Friend WithEvents btnKey88 As System.Windows.Forms.Button
    Friend WithEvents btnKey95 As System.Windows.Forms.Button
    Friend WithEvents btnKey68 As System.Windows.Forms.Button
    Friend WithEvents btnKey74 As System.Windows.Forms.Button
    Friend WithEvents btnKey82 As System.Windows.Forms.Button
    Friend WithEvents btnKey89 As System.Windows.Forms.Button
    Friend WithEvents btnKey96 As System.Windows.Forms.Button
    Friend WithEvents btnKey69 As System.Windows.Forms.Button
    Friend WithEvents btnKey75 As System.Windows.Forms.Button
    Friend WithEvents btnKey83 As System.Windows.Forms.Button
    Friend WithEvents btnKey90 As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnKey97 As System.Windows.Forms.Button
    Friend WithEvents btnKey128 As System.Windows.Forms.Button
    Friend WithEvents btnKey98 As System.Windows.Forms.Button
    Friend WithEvents btnKey127 As System.Windows.Forms.Button
    Friend WithEvents btnKey99 As System.Windows.Forms.Button
    Friend WithEvents btnKey126 As System.Windows.Forms.Button
    Friend WithEvents btnKey100 As System.Windows.Forms.Button
    Friend WithEvents btnKey125 As System.Windows.Forms.Button
    Friend WithEvents btnKey101 As System.Windows.Forms.Button
    Friend WithEvents btnKey124 As System.Windows.Forms.Button
    Friend WithEvents btnKey102 As System.Windows.Forms.Button
    Friend WithEvents btnKey123 As System.Windows.Forms.Button
    Friend WithEvents btnKey103 As System.Windows.Forms.Button
    Friend WithEvents btnKey122 As System.Windows.Forms.Button
    Friend WithEvents btnKey104 As System.Windows.Forms.Button
    Friend WithEvents btnKey121 As System.Windows.Forms.Button
    Friend WithEvents btnKey105 As System.Windows.Forms.Button
    Friend WithEvents btnKey120 As System.Windows.Forms.Button
    Friend WithEvents btnKey106 As System.Windows.Forms.Button
    Friend WithEvents btnKey119 As System.Windows.Forms.Button
    Friend WithEvents btnKey107 As System.Windows.Forms.Button
    Friend WithEvents btnKey118 As System.Windows.Forms.Button
    Friend WithEvents btnKey108 As System.Windows.Forms.Button
    Friend WithEvents btnKey117 As System.Windows.Forms.Button
    Friend WithEvents btnKey109 As System.Windows.Forms.Button
    Friend WithEvents btnKey116 As System.Windows.Forms.Button
    Friend WithEvents btnKey110 As System.Windows.Forms.Button
    Friend WithEvents btnKey115 As System.Windows.Forms.Button
    Friend WithEvents btnKey111 As System.Windows.Forms.Button
    Friend WithEvents btnKey114 As System.Windows.Forms.Button
End Class
End Namespace
