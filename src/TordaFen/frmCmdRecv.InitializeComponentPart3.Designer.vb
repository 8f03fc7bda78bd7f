Namespace TordaFen
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCmdRecv))
        '
        'btnKey74
        '
        resources.ApplyResources(Me.btnKey74, "btnKey74")
        Me.btnKey74.BackgroundImage = Nothing
        Me.btnKey74.Name = "btnKey74"
        Me.btnKey74.TabStop = False
        Me.btnKey74.Tag = "5E"
        Me.btnKey74.UseVisualStyleBackColor = True
        '
        'btnKey82
        '
        Me.btnKey82.AccessibleDescription = Nothing
        Me.btnKey82.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey82, "btnKey82")
        Me.btnKey82.BackgroundImage = Nothing
        Me.btnKey82.Name = "btnKey82"
        Me.btnKey82.TabStop = False
        Me.btnKey82.Tag = "5F"
        Me.btnKey82.UseVisualStyleBackColor = True
        '
        'btnKey89
        '
        Me.btnKey89.AccessibleDescription = Nothing
        Me.btnKey89.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey89, "btnKey89")
        Me.btnKey89.BackgroundImage = Nothing
        Me.btnKey89.Name = "btnKey89"
        Me.btnKey89.TabStop = False
        Me.btnKey89.Tag = "60"
        Me.btnKey89.UseVisualStyleBackColor = True
        '
        'btnKey96
        '
        Me.btnKey96.AccessibleDescription = Nothing
        Me.btnKey96.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey96, "btnKey96")
        Me.btnKey96.BackgroundImage = Nothing
        Me.btnKey96.Name = "btnKey96"
        Me.btnKey96.TabStop = False
        Me.btnKey96.Tag = "7B"
        Me.btnKey96.UseVisualStyleBackColor = True
        '
        'btnKey69
        '
        Me.btnKey69.AccessibleDescription = Nothing
        Me.btnKey69.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey69, "btnKey69")
        Me.btnKey69.BackgroundImage = Nothing
        Me.btnKey69.Name = "btnKey69"
        Me.btnKey69.TabStop = False
        Me.btnKey69.Tag = "7C"
        Me.btnKey69.UseVisualStyleBackColor = True
        '
        'btnKey75
        '
        Me.btnKey75.AccessibleDescription = Nothing
        Me.btnKey75.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey75, "btnKey75")
        Me.btnKey75.BackgroundImage = Nothing
        Me.btnKey75.Name = "btnKey75"
        Me.btnKey75.TabStop = False
        Me.btnKey75.Tag = "7D"
        Me.btnKey75.UseVisualStyleBackColor = True
        '
        'btnKey83
        '
        Me.btnKey83.AccessibleDescription = Nothing
        Me.btnKey83.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey83, "btnKey83")
        Me.btnKey83.BackgroundImage = Nothing
        Me.btnKey83.Name = "btnKey83"
        Me.btnKey83.TabStop = False
        Me.btnKey83.Tag = "7E"
        Me.btnKey83.UseVisualStyleBackColor = True
        '
        'btnKey90
        '
        Me.btnKey90.AccessibleDescription = Nothing
        Me.btnKey90.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey90, "btnKey90")
        Me.btnKey90.BackgroundImage = Nothing
        Me.btnKey90.Name = "btnKey90"
        Me.btnKey90.TabStop = False
        Me.btnKey90.Tag = "7F"
        Me.btnKey90.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.AccessibleDescription = Nothing
        Me.TabPage2.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.BackgroundImage = Nothing
        Me.TabPage2.Controls.Add(Me.btnKey97)
        Me.TabPage2.Controls.Add(Me.btnKey128)
        Me.TabPage2.Controls.Add(Me.btnKey98)
        Me.TabPage2.Controls.Add(Me.btnKey127)
        Me.TabPage2.Controls.Add(Me.btnKey99)
        Me.TabPage2.Controls.Add(Me.btnKey126)
        Me.TabPage2.Controls.Add(Me.btnKey100)
        Me.TabPage2.Controls.Add(Me.btnKey125)
        Me.TabPage2.Controls.Add(Me.btnKey101)
        Me.TabPage2.Controls.Add(Me.btnKey124)
        Me.TabPage2.Controls.Add(Me.btnKey102)
        Me.TabPage2.Controls.Add(Me.btnKey123)
        Me.TabPage2.Controls.Add(Me.btnKey103)
        Me.TabPage2.Controls.Add(Me.btnKey122)
        Me.TabPage2.Controls.Add(Me.btnKey104)
        Me.TabPage2.Controls.Add(Me.btnKey121)
        Me.TabPage2.Controls.Add(Me.btnKey105)
        Me.TabPage2.Controls.Add(Me.btnKey120)
        Me.TabPage2.Controls.Add(Me.btnKey106)
        Me.TabPage2.Controls.Add(Me.btnKey119)
        Me.TabPage2.Controls.Add(Me.btnKey107)
        Me.TabPage2.Controls.Add(Me.btnKey118)
        Me.TabPage2.Controls.Add(Me.btnKey108)
        Me.TabPage2.Controls.Add(Me.btnKey117)
        Me.TabPage2.Controls.Add(Me.btnKey109)
        Me.TabPage2.Controls.Add(Me.btnKey116)
        Me.TabPage2.Controls.Add(Me.btnKey110)
        Me.TabPage2.Controls.Add(Me.btnKey115)
        Me.TabPage2.Controls.Add(Me.btnKey111)
        Me.TabPage2.Controls.Add(Me.btnKey114)
        Me.TabPage2.Controls.Add(Me.btnKey112)
        Me.TabPage2.Controls.Add(Me.btnKey113)
        Me.TabPage2.Font = Nothing
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnKey97
        '
        Me.btnKey97.AccessibleDescription = Nothing
        Me.btnKey97.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey97, "btnKey97")
        Me.btnKey97.BackgroundImage = Nothing
        Me.btnKey97.Name = "btnKey97"
        Me.btnKey97.TabStop = False
        Me.btnKey97.Tag = "00"
        Me.btnKey97.UseVisualStyleBackColor = True
        '
        'btnKey128
        '
        Me.btnKey128.AccessibleDescription = Nothing
        Me.btnKey128.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey128, "btnKey128")
        Me.btnKey128.BackgroundImage = Nothing
        Me.btnKey128.Name = "btnKey128"
        Me.btnKey128.TabStop = False
        Me.btnKey128.Tag = "1F"
        Me.btnKey128.UseVisualStyleBackColor = True
        '
        'btnKey98
        '
        Me.btnKey98.AccessibleDescription = Nothing
        Me.btnKey98.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey98, "btnKey98")
        Me.btnKey98.BackgroundImage = Nothing
        Me.btnKey98.Name = "btnKey98"
        Me.btnKey98.TabStop = False
        Me.btnKey98.Tag = "01"
        Me.btnKey98.UseVisualStyleBackColor = True
        '
        'btnKey127
        '
        Me.btnKey127.AccessibleDescription = Nothing
        Me.btnKey127.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey127, "btnKey127")
        Me.btnKey127.BackgroundImage = Nothing
        Me.btnKey127.Name = "btnKey127"
        Me.btnKey127.TabStop = False
        Me.btnKey127.Tag = "1E"
        Me.btnKey127.UseVisualStyleBackColor = True
        '
        'btnKey99
        '
        Me.btnKey99.AccessibleDescription = Nothing
        Me.btnKey99.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey99, "btnKey99")
        Me.btnKey99.BackgroundImage = Nothing
        Me.btnKey99.Name = "btnKey99"
        Me.btnKey99.TabStop = False
        Me.btnKey99.Tag = "02"
        Me.btnKey99.UseVisualStyleBackColor = True
        '
        'btnKey126
        '
        Me.btnKey126.AccessibleDescription = Nothing
        Me.btnKey126.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey126, "btnKey126")
        Me.btnKey126.BackgroundImage = Nothing
        Me.btnKey126.Name = "btnKey126"
        Me.btnKey126.TabStop = False
        Me.btnKey126.Tag = "1D"
        Me.btnKey126.UseVisualStyleBackColor = True
        '
        'btnKey100
        '
        Me.btnKey100.AccessibleDescription = Nothing
        Me.btnKey100.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey100, "btnKey100")
        Me.btnKey100.BackgroundImage = Nothing
        Me.btnKey100.Name = "btnKey100"
        Me.btnKey100.TabStop = False
        Me.btnKey100.Tag = "03"
        Me.btnKey100.UseVisualStyleBackColor = True
        '
        'btnKey125
        '
        Me.btnKey125.AccessibleDescription = Nothing
        Me.btnKey125.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey125, "btnKey125")
        Me.btnKey125.BackgroundImage = Nothing
        Me.btnKey125.Name = "btnKey125"
        Me.btnKey125.TabStop = False
        Me.btnKey125.Tag = "1C"
        Me.btnKey125.UseVisualStyleBackColor = True
        '
        'btnKey101
        '
        Me.btnKey101.AccessibleDescription = Nothing
        Me.btnKey101.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey101, "btnKey101")
        Me.btnKey101.BackgroundImage = Nothing
        Me.btnKey101.Name = "btnKey101"
        Me.btnKey101.TabStop = False
        Me.btnKey101.Tag = "04"
        Me.btnKey101.UseVisualStyleBackColor = True
        '
        'btnKey124
        '
        Me.btnKey124.AccessibleDescription = Nothing
        Me.btnKey124.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey124, "btnKey124")
        Me.btnKey124.BackgroundImage = Nothing
        Me.btnKey124.Name = "btnKey124"
        Me.btnKey124.TabStop = False
        Me.btnKey124.Tag = "1B"
        Me.btnKey124.UseVisualStyleBackColor = True
        '
        'btnKey102
        '
        Me.btnKey102.AccessibleDescription = Nothing
        Me.btnKey102.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey102, "btnKey102")
        Me.btnKey102.BackgroundImage = Nothing
        Me.btnKey102.Name = "btnKey102"
        Me.btnKey102.TabStop = False
        Me.btnKey102.Tag = "05"
        Me.btnKey102.UseVisualStyleBackColor = True
        '
        'btnKey123
        '
        Me.btnKey123.AccessibleDescription = Nothing
        Me.btnKey123.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey123, "btnKey123")
        Me.btnKey123.BackgroundImage = Nothing
        Me.btnKey123.Name = "btnKey123"
        Me.btnKey123.TabStop = False
        Me.btnKey123.Tag = "1A"
        Me.btnKey123.UseVisualStyleBackColor = True
        '
        'btnKey103
        '
        Me.btnKey103.AccessibleDescription = Nothing
        Me.btnKey103.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey103, "btnKey103")
        Me.btnKey103.BackgroundImage = Nothing
        Me.btnKey103.Name = "btnKey103"
        Me.btnKey103.TabStop = False
        Me.btnKey103.Tag = "06"
        Me.btnKey103.UseVisualStyleBackColor = True
        '
        'btnKey122
        '
        Me.btnKey122.AccessibleDescription = Nothing
        Me.btnKey122.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey122, "btnKey122")
        Me.btnKey122.BackgroundImage = Nothing
        Me.btnKey122.Name = "btnKey122"
        Me.btnKey122.TabStop = False
        Me.btnKey122.Tag = "19"
        Me.btnKey122.UseVisualStyleBackColor = True
        '
        'btnKey104
        '
        Me.btnKey104.AccessibleDescription = Nothing
        Me.btnKey104.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey104, "btnKey104")
        Me.btnKey104.BackgroundImage = Nothing
        Me.btnKey104.Name = "btnKey104"
        Me.btnKey104.TabStop = False
        Me.btnKey104.Tag = "07"
        Me.btnKey104.UseVisualStyleBackColor = True
        '
        'btnKey121
        '
        Me.btnKey121.AccessibleDescription = Nothing
        Me.btnKey121.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey121, "btnKey121")
        Me.btnKey121.BackgroundImage = Nothing
        Me.btnKey121.Name = "btnKey121"
        Me.btnKey121.TabStop = False
        Me.btnKey121.Tag = "18"
        Me.btnKey121.UseVisualStyleBackColor = True
        '
        'btnKey105
        '
        Me.btnKey105.AccessibleDescription = Nothing
        Me.btnKey105.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey105, "btnKey105")
        Me.btnKey105.BackgroundImage = Nothing
        Me.btnKey105.Name = "btnKey105"
        Me.btnKey105.TabStop = False
        Me.btnKey105.Tag = "08"
        Me.btnKey105.UseVisualStyleBackColor = True
        '
        'btnKey120
        '
        Me.btnKey120.AccessibleDescription = Nothing
        Me.btnKey120.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey120, "btnKey120")
        Me.btnKey120.BackgroundImage = Nothing
        Me.btnKey120.Name = "btnKey120"
        Me.btnKey120.TabStop = False
        Me.btnKey120.Tag = "17"
        Me.btnKey120.UseVisualStyleBackColor = True
        '
        'btnKey106
        '
        Me.btnKey106.AccessibleDescription = Nothing
        Me.btnKey106.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey106, "btnKey106")
        Me.btnKey106.BackgroundImage = Nothing
        Me.btnKey106.Name = "btnKey106"
        Me.btnKey106.TabStop = False
        Me.btnKey106.Tag = "09"
        Me.btnKey106.UseVisualStyleBackColor = True
        '
        'btnKey119
        '
        Me.btnKey119.AccessibleDescription = Nothing
        Me.btnKey119.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey119, "btnKey119")
        Me.btnKey119.BackgroundImage = Nothing
        Me.btnKey119.Name = "btnKey119"
        Me.btnKey119.TabStop = False
        Me.btnKey119.Tag = "16"
        Me.btnKey119.UseVisualStyleBackColor = True
        '
        'btnKey107
        '
        Me.btnKey107.AccessibleDescription = Nothing
        Me.btnKey107.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey107, "btnKey107")
        Me.btnKey107.BackgroundImage = Nothing
        Me.btnKey107.Name = "btnKey107"
        Me.btnKey107.TabStop = False
        Me.btnKey107.Tag = "0A"
        Me.btnKey107.UseVisualStyleBackColor = True
        '
        'btnKey118
        '
        Me.btnKey118.AccessibleDescription = Nothing
        Me.btnKey118.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey118, "btnKey118")
        Me.btnKey118.BackgroundImage = Nothing
        Me.btnKey118.Name = "btnKey118"
        Me.btnKey118.TabStop = False
        Me.btnKey118.Tag = "15"
        Me.btnKey118.UseVisualStyleBackColor = True
        '
        'btnKey108
        '
        Me.btnKey108.AccessibleDescription = Nothing
        Me.btnKey108.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey108, "btnKey108")
        Me.btnKey108.BackgroundImage = Nothing
        Me.btnKey108.Name = "btnKey108"
        Me.btnKey108.TabStop = False
        Me.btnKey108.Tag = "0B"
        Me.btnKey108.UseVisualStyleBackColor = True
        '
        'btnKey117
        '
        Me.btnKey117.AccessibleDescription = Nothing
        Me.btnKey117.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey117, "btnKey117")
        Me.btnKey117.BackgroundImage = Nothing
        Me.btnKey117.Name = "btnKey117"
        Me.btnKey117.TabStop = False
        Me.btnKey117.Tag = "14"
        Me.btnKey117.UseVisualStyleBackColor = True
        '
        'btnKey109
        '
        Me.btnKey109.AccessibleDescription = Nothing
        Me.btnKey109.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey109, "btnKey109")
        Me.btnKey109.BackgroundImage = Nothing
        Me.btnKey109.Name = "btnKey109"
        Me.btnKey109.TabStop = False
        Me.btnKey109.Tag = "0C"
        Me.btnKey109.UseVisualStyleBackColor = True
        '
        'btnKey116
        '
        Me.btnKey116.AccessibleDescription = Nothing
        Me.btnKey116.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey116, "btnKey116")
        Me.btnKey116.BackgroundImage = Nothing
        Me.btnKey116.Name = "btnKey116"
        Me.btnKey116.TabStop = False
        Me.btnKey116.Tag = "13"
        Me.btnKey116.UseVisualStyleBackColor = True
        '
        'btnKey110
        '
        Me.btnKey110.AccessibleDescription = Nothing
        Me.btnKey110.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey110, "btnKey110")
        Me.btnKey110.BackgroundImage = Nothing
        Me.btnKey110.Name = "btnKey110"
        Me.btnKey110.TabStop = False
        Me.btnKey110.Tag = "0D"
        Me.btnKey110.UseVisualStyleBackColor = True
        '
        'btnKey115
        '
        Me.btnKey115.AccessibleDescription = Nothing
        Me.btnKey115.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey115, "btnKey115")
        Me.btnKey115.BackgroundImage = Nothing
        Me.btnKey115.Name = "btnKey115"
        Me.btnKey115.TabStop = False
        Me.btnKey115.Tag = "12"
        Me.btnKey115.UseVisualStyleBackColor = True
        '
        'btnKey111
        '
        Me.btnKey111.AccessibleDescription = Nothing
        Me.btnKey111.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey111, "btnKey111")
        Me.btnKey111.BackgroundImage = Nothing
        Me.btnKey111.Name = "btnKey111"
        Me.btnKey111.TabStop = False
        Me.btnKey111.Tag = "0E"
        Me.btnKey111.UseVisualStyleBackColor = True
        '
        'btnKey114
        '
        Me.btnKey114.AccessibleDescription = Nothing
        Me.btnKey114.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey114, "btnKey114")
        Me.btnKey114.BackgroundImage = Nothing
        Me.btnKey114.Name = "btnKey114"
        Me.btnKey114.TabStop = False
        Me.btnKey114.Tag = "11"
        Me.btnKey114.UseVisualStyleBackColor = True
        '
        'btnKey112
        '
        Me.btnKey112.AccessibleDescription = Nothing
        Me.btnKey112.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey112, "btnKey112")
        Me.btnKey112.BackgroundImage = Nothing
        Me.btnKey112.Name = "btnKey112"
        Me.btnKey112.TabStop = False
        Me.btnKey112.Tag = "0F"
        Me.btnKey112.UseVisualStyleBackColor = True
        '
        'btnKey113
        '
        Me.btnKey113.AccessibleDescription = Nothing
        Me.btnKey113.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey113, "btnKey113")
        Me.btnKey113.BackgroundImage = Nothing
        Me.btnKey113.Name = "btnKey113"
        Me.btnKey113.TabStop = False
        Me.btnKey113.Tag = "10"
        Me.btnKey113.UseVisualStyleBackColor = True
        '
        'btnKey62
        '
        Me.btnKey62.AccessibleDescription = Nothing
        Me.btnKey62.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey62, "btnKey62")
        Me.btnKey62.BackgroundImage = Nothing
        Me.btnKey62.Font = Nothing
        Me.btnKey62.Name = "btnKey62"
        Me.btnKey62.TabStop = False
        Me.btnKey62.Tag = "39"
        Me.btnKey62.UseVisualStyleBackColor = True
        '
        'btnKey60
        '
        Me.btnKey60.AccessibleDescription = Nothing
        Me.btnKey60.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey60, "btnKey60")
        Me.btnKey60.BackgroundImage = Nothing
        Me.btnKey60.Font = Nothing
        Me.btnKey60.Name = "btnKey60"
        Me.btnKey60.TabStop = False
        Me.btnKey60.Tag = "37"
        Me.btnKey60.UseVisualStyleBackColor = True
        '
        'btnKey59
        '
        Me.btnKey59.AccessibleDescription = Nothing
        Me.btnKey59.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey59, "btnKey59")
        Me.btnKey59.BackgroundImage = Nothing
        Me.btnKey59.Font = Nothing
        Me.btnKey59.Name = "btnKey59"
        Me.btnKey59.TabStop = False
        Me.btnKey59.Tag = "36"
        Me.btnKey59.UseVisualStyleBackColor = True
        '
        'btnKey58
        '
        Me.btnKey58.AccessibleDescription = Nothing
        Me.btnKey58.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey58, "btnKey58")
        Me.btnKey58.BackgroundImage = Nothing
        Me.btnKey58.Font = Nothing
        Me.btnKey58.Name = "btnKey58"
        Me.btnKey58.TabStop = False
        Me.btnKey58.Tag = "35"
        Me.btnKey58.UseVisualStyleBackColor = True
        '
        'btnKey61
        '
        Me.btnKey61.AccessibleDescription = Nothing
        Me.btnKey61.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey61, "btnKey61")
        Me.btnKey61.BackgroundImage = Nothing
        Me.btnKey61.Font = Nothing
        Me.btnKey61.Name = "btnKey61"
        Me.btnKey61.TabStop = False
        Me.btnKey61.Tag = "38"
        Me.btnKey61.UseVisualStyleBackColor = True
        '
        'btnKey57
        '
        Me.btnKey57.AccessibleDescription = Nothing
        Me.btnKey57.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey57, "btnKey57")
        Me.btnKey57.BackgroundImage = Nothing
        Me.btnKey57.Font = Nothing
        Me.btnKey57.Name = "btnKey57"
        Me.btnKey57.TabStop = False
        Me.btnKey57.Tag = "34"
        Me.btnKey57.UseVisualStyleBackColor = True
        '
        'btnKey56
        '
        Me.btnKey56.AccessibleDescription = Nothing
        Me.btnKey56.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey56, "btnKey56")
        Me.btnKey56.BackgroundImage = Nothing
        Me.btnKey56.Font = Nothing
        Me.btnKey56.Name = "btnKey56"
        Me.btnKey56.TabStop = False
        Me.btnKey56.Tag = "33"
        Me.btnKey56.UseVisualStyleBackColor = True
        '
        'btnKey55
        '
        Me.btnKey55.AccessibleDescription = Nothing
        Me.btnKey55.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey55, "btnKey55")
        Me.btnKey55.BackgroundImage = Nothing
        Me.btnKey55.Font = Nothing
        Me.btnKey55.Name = "btnKey55"
        Me.btnKey55.TabStop = False
        Me.btnKey55.Tag = "32"
        Me.btnKey55.UseVisualStyleBackColor = True
        '
        'btnKey54
        '
        Me.btnKey54.AccessibleDescription = Nothing
        Me.btnKey54.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey54, "btnKey54")
        Me.btnKey54.BackgroundImage = Nothing
        Me.btnKey54.Font = Nothing
        Me.btnKey54.Name = "btnKey54"
        Me.btnKey54.TabStop = False
        Me.btnKey54.Tag = "31"
        Me.btnKey54.UseVisualStyleBackColor = True
        '
        'btnKey53
        '
        Me.btnKey53.AccessibleDescription = Nothing
        Me.btnKey53.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey53, "btnKey53")
        Me.btnKey53.BackgroundImage = Nothing
        Me.btnKey53.Font = Nothing
        Me.btnKey53.Name = "btnKey53"
        Me.btnKey53.TabStop = False
        Me.btnKey53.Tag = "30"
        Me.btnKey53.UseVisualStyleBackColor = True
        '
        'btnKey36
        '
        Me.btnKey36.AccessibleDescription = Nothing
        Me.btnKey36.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey36, "btnKey36")
        Me.btnKey36.BackgroundImage = Nothing
        Me.btnKey36.Font = Nothing
        Me.btnKey36.Name = "btnKey36"
        Me.btnKey36.TabStop = False
        Me.btnKey36.Tag = "70"
        Me.btnKey36.UseVisualStyleBackColor = True
        '
        'btnKey1
        '
        Me.btnKey1.AccessibleDescription = Nothing
        Me.btnKey1.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey1, "btnKey1")
        Me.btnKey1.BackgroundImage = Nothing
        Me.btnKey1.Font = Nothing
        Me.btnKey1.Name = "btnKey1"
        Me.btnKey1.TabStop = False
        Me.btnKey1.Tag = "51"
        Me.btnKey1.UseVisualStyleBackColor = True
        '
        'btnKey23
        '
        Me.btnKey23.AccessibleDescription = Nothing
        Me.btnKey23.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey23, "btnKey23")
        Me.btnKey23.BackgroundImage = Nothing
        Me.btnKey23.Font = Nothing
        Me.btnKey23.Name = "btnKey23"
        Me.btnKey23.TabStop = False
        Me.btnKey23.Tag = "56"
        Me.btnKey23.UseVisualStyleBackColor = True
        '
        'btnKey34
        '
        Me.btnKey34.AccessibleDescription = Nothing
        Me.btnKey34.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey34, "btnKey34")
        Me.btnKey34.BackgroundImage = Nothing
        Me.btnKey34.Font = Nothing
        Me.btnKey34.Name = "btnKey34"
        Me.btnKey34.TabStop = False
        Me.btnKey34.Tag = "69"
        Me.btnKey34.UseVisualStyleBackColor = True
        '
        'btnKey21
        '
        Me.btnKey21.AccessibleDescription = Nothing
        Me.btnKey21.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey21, "btnKey21")
        Me.btnKey21.BackgroundImage = Nothing
        Me.btnKey21.Font = Nothing
        Me.btnKey21.Name = "btnKey21"
        Me.btnKey21.TabStop = False
        Me.btnKey21.Tag = "58"
        Me.btnKey21.UseVisualStyleBackColor = True
        '
        'btnKey12
        '
        Me.btnKey12.AccessibleDescription = Nothing
        Me.btnKey12.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey12, "btnKey12")
        Me.btnKey12.BackgroundImage = Nothing
        Me.btnKey12.Font = Nothing
        Me.btnKey12.Name = "btnKey12"
        Me.btnKey12.TabStop = False
        Me.btnKey12.Tag = "53"
        Me.btnKey12.UseVisualStyleBackColor = True
        '
        'btnKey33
        '
        Me.btnKey33.AccessibleDescription = Nothing
        Me.btnKey33.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey33, "btnKey33")
        Me.btnKey33.BackgroundImage = Nothing
        Me.btnKey33.Font = Nothing
        Me.btnKey33.Name = "btnKey33"
        Me.btnKey33.TabStop = False
        Me.btnKey33.Tag = "75"
        Me.btnKey33.UseVisualStyleBackColor = True
        '
        'btnKey20
        '
        Me.btnKey20.AccessibleDescription = Nothing
        Me.btnKey20.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey20, "btnKey20")
        Me.btnKey20.BackgroundImage = Nothing
        Me.btnKey20.Font = Nothing
        Me.btnKey20.Name = "btnKey20"
        Me.btnKey20.TabStop = False
        Me.btnKey20.Tag = "5A"
        Me.btnKey20.UseVisualStyleBackColor = True
        '
        'btnKey6
        '
        Me.btnKey6.AccessibleDescription = Nothing
        Me.btnKey6.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey6, "btnKey6")
        Me.btnKey6.BackgroundImage = Nothing
        Me.btnKey6.Font = Nothing
        Me.btnKey6.Name = "btnKey6"
        Me.btnKey6.TabStop = False
        Me.btnKey6.Tag = "59"
        Me.btnKey6.UseVisualStyleBackColor = True
        '
        'btnKey46
        '
        Me.btnKey46.AccessibleDescription = Nothing
        Me.btnKey46.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey46, "btnKey46")
        Me.btnKey46.BackgroundImage = Nothing
        Me.btnKey46.Font = Nothing
        Me.btnKey46.Name = "btnKey46"
        Me.btnKey46.TabStop = False
        Me.btnKey46.Tag = "7A"
        Me.btnKey46.UseVisualStyleBackColor = True
        '
        'btnKey7
        '
        Me.btnKey7.AccessibleDescription = Nothing
        Me.btnKey7.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey7, "btnKey7")
        Me.btnKey7.BackgroundImage = Nothing
        Me.btnKey7.Font = Nothing
        Me.btnKey7.Name = "btnKey7"
        Me.btnKey7.TabStop = False
        Me.btnKey7.Tag = "55"
        Me.btnKey7.UseVisualStyleBackColor = True
        '
        'btnKey9
        '
        Me.btnKey9.AccessibleDescription = Nothing
        Me.btnKey9.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey9, "btnKey9")
        Me.btnKey9.BackgroundImage = Nothing
        Me.btnKey9.Font = Nothing
        Me.btnKey9.Name = "btnKey9"
        Me.btnKey9.TabStop = False
        Me.btnKey9.Tag = "4F"
        Me.btnKey9.UseVisualStyleBackColor = True
        '
        'btnKey47
        '
        Me.btnKey47.AccessibleDescription = Nothing
        Me.btnKey47.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey47, "btnKey47")
        Me.btnKey47.BackgroundImage = Nothing
        Me.btnKey47.Font = Nothing
        Me.btnKey47.Name = "btnKey47"
        Me.btnKey47.TabStop = False
        Me.btnKey47.Tag = "78"
        Me.btnKey47.UseVisualStyleBackColor = True
        '
        'btnKey8
        '
        Me.btnKey8.AccessibleDescription = Nothing
        Me.btnKey8.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey8, "btnKey8")
        Me.btnKey8.BackgroundImage = Nothing
        Me.btnKey8.Font = Nothing
        Me.btnKey8.Name = "btnKey8"
        Me.btnKey8.TabStop = False
        Me.btnKey8.Tag = "49"
        Me.btnKey8.UseVisualStyleBackColor = True
        '
        'btnKey25
        '
        Me.btnKey25.AccessibleDescription = Nothing
        Me.btnKey25.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey25, "btnKey25")
        Me.btnKey25.BackgroundImage = Nothing
        Me.btnKey25.Font = Nothing
        Me.btnKey25.Name = "btnKey25"
        Me.btnKey25.TabStop = False
        Me.btnKey25.Tag = "4E"
        Me.btnKey25.UseVisualStyleBackColor = True
        '
        'btnKey49
        '
        Me.btnKey49.AccessibleDescription = Nothing
        Me.btnKey49.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey49, "btnKey49")
        Me.btnKey49.BackgroundImage = Nothing
        Me.btnKey49.Font = Nothing
        Me.btnKey49.Name = "btnKey49"
        Me.btnKey49.TabStop = False
        Me.btnKey49.Tag = "76"
        Me.btnKey49.UseVisualStyleBackColor = True
        '
        'btnKey10
        '
        Me.btnKey10.AccessibleDescription = Nothing
        Me.btnKey10.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey10, "btnKey10")
        Me.btnKey10.BackgroundImage = Nothing
        Me.btnKey10.Font = Nothing
        Me.btnKey10.Name = "btnKey10"
        Me.btnKey10.TabStop = False
        Me.btnKey10.Tag = "50"
        Me.btnKey10.UseVisualStyleBackColor = True
        '
        'btnKey26
        '
        Me.btnKey26.AccessibleDescription = Nothing
        Me.btnKey26.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey26, "btnKey26")
        Me.btnKey26.BackgroundImage = Nothing
        Me.btnKey26.Font = Nothing
        Me.btnKey26.Name = "btnKey26"
        Me.btnKey26.TabStop = False
        Me.btnKey26.Tag = "4D"
        Me.btnKey26.UseVisualStyleBackColor = True
        '
        'btnKey38
        '
        Me.btnKey38.AccessibleDescription = Nothing
        Me.btnKey38.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey38, "btnKey38")
        Me.btnKey38.BackgroundImage = Nothing
        Me.btnKey38.Font = Nothing
        Me.btnKey38.Name = "btnKey38"
        Me.btnKey38.TabStop = False
        Me.btnKey38.Tag = "73"
        Me.btnKey38.UseVisualStyleBackColor = True
        '
        'btnKey27
        '
        Me.btnKey27.AccessibleDescription = Nothing
        Me.btnKey27.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey27, "btnKey27")
        Me.btnKey27.BackgroundImage = Nothing
        Me.btnKey27.Font = Nothing
        Me.btnKey27.Name = "btnKey27"
        Me.btnKey27.TabStop = False
        Me.btnKey27.Tag = "71"
        Me.btnKey27.UseVisualStyleBackColor = True
        '
        'btnKey19
        '
        Me.btnKey19.AccessibleDescription = Nothing
        Me.btnKey19.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey19, "btnKey19")
        Me.btnKey19.BackgroundImage = Nothing
        Me.btnKey19.Font = Nothing
        Me.btnKey19.Name = "btnKey19"
        Me.btnKey19.TabStop = False
        Me.btnKey19.Tag = "4C"
        Me.btnKey19.UseVisualStyleBackColor = True
        '
        'btnKey32
        '
        Me.btnKey32.AccessibleDescription = Nothing
        Me.btnKey32.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey32, "btnKey32")
        Me.btnKey32.BackgroundImage = Nothing
        Me.btnKey32.Font = Nothing
        Me.btnKey32.Name = "btnKey32"
        Me.btnKey32.TabStop = False
        Me.btnKey32.Tag = "79"
        Me.btnKey32.UseVisualStyleBackColor = True
        '
        'btnKey28
        '
        Me.btnKey28.AccessibleDescription = Nothing
        Me.btnKey28.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey28, "btnKey28")
        Me.btnKey28.BackgroundImage = Nothing
        Me.btnKey28.Font = Nothing
        Me.btnKey28.Name = "btnKey28"
        Me.btnKey28.TabStop = False
        Me.btnKey28.Tag = "77"
        Me.btnKey28.UseVisualStyleBackColor = True
        '
        'btnKey18
        '
        Me.btnKey18.AccessibleDescription = Nothing
        Me.btnKey18.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey18, "btnKey18")
        Me.btnKey18.BackgroundImage = Nothing
        Me.btnKey18.Font = Nothing
        Me.btnKey18.Name = "btnKey18"
        Me.btnKey18.TabStop = False
        Me.btnKey18.Tag = "4B"
        Me.btnKey18.UseVisualStyleBackColor = True
        '
        'btnKey35
        '
        Me.btnKey35.AccessibleDescription = Nothing
        Me.btnKey35.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey35, "btnKey35")
        Me.btnKey35.BackgroundImage = Nothing
        Me.btnKey35.Font = Nothing
        Me.btnKey35.Name = "btnKey35"
        Me.btnKey35.TabStop = False
        Me.btnKey35.Tag = "6F"
        Me.btnKey35.UseVisualStyleBackColor = True
        '
        'btnKey29
        '
        Me.btnKey29.AccessibleDescription = Nothing
        Me.btnKey29.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey29, "btnKey29")
        Me.btnKey29.BackgroundImage = Nothing
        Me.btnKey29.Font = Nothing
        Me.btnKey29.Name = "btnKey29"
        Me.btnKey29.TabStop = False
        Me.btnKey29.Tag = "65"
        Me.btnKey29.UseVisualStyleBackColor = True
        '
        'btnKey17
        '
        Me.btnKey17.AccessibleDescription = Nothing
        Me.btnKey17.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey17, "btnKey17")
        Me.btnKey17.BackgroundImage = Nothing
        Me.btnKey17.Font = Nothing
        Me.btnKey17.Name = "btnKey17"
        Me.btnKey17.TabStop = False
        Me.btnKey17.Tag = "4A"
        Me.btnKey17.UseVisualStyleBackColor = True
        '
        'btnKey51
        '
        Me.btnKey51.AccessibleDescription = Nothing
        Me.btnKey51.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey51, "btnKey51")
        Me.btnKey51.BackgroundImage = Nothing
        Me.btnKey51.Font = Nothing
        Me.btnKey51.Name = "btnKey51"
        Me.btnKey51.TabStop = False
        Me.btnKey51.Tag = "6E"
        Me.btnKey51.UseVisualStyleBackColor = True
        '
        'btnKey30
        '
        Me.btnKey30.AccessibleDescription = Nothing
        Me.btnKey30.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey30, "btnKey30")
        Me.btnKey30.BackgroundImage = Nothing
        Me.btnKey30.Font = Nothing
        Me.btnKey30.Name = "btnKey30"
        Me.btnKey30.TabStop = False
        Me.btnKey30.Tag = "72"
        Me.btnKey30.UseVisualStyleBackColor = True
        '
        'btnKey16
        '
        Me.btnKey16.AccessibleDescription = Nothing
        Me.btnKey16.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey16, "btnKey16")
        Me.btnKey16.BackgroundImage = Nothing
        Me.btnKey16.Font = Nothing
        Me.btnKey16.Name = "btnKey16"
        Me.btnKey16.TabStop = False
        Me.btnKey16.Tag = "48"
        Me.btnKey16.UseVisualStyleBackColor = True
        '
        'btnKey52
        '
        Me.btnKey52.AccessibleDescription = Nothing
        Me.btnKey52.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey52, "btnKey52")
        Me.btnKey52.BackgroundImage = Nothing
        Me.btnKey52.Font = Nothing
        Me.btnKey52.Name = "btnKey52"
        Me.btnKey52.TabStop = False
        Me.btnKey52.Tag = "6D"
        Me.btnKey52.UseVisualStyleBackColor = True
        '
        'btnKey31
        '
        Me.btnKey31.AccessibleDescription = Nothing
        Me.btnKey31.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey31, "btnKey31")
        Me.btnKey31.BackgroundImage = Nothing
        Me.btnKey31.Font = Nothing
        Me.btnKey31.Name = "btnKey31"
        Me.btnKey31.TabStop = False
        Me.btnKey31.Tag = "74"
        Me.btnKey31.UseVisualStyleBackColor = True
        '
        'btnKey15
        '
        Me.btnKey15.AccessibleDescription = Nothing
        Me.btnKey15.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey15, "btnKey15")
        Me.btnKey15.BackgroundImage = Nothing
        Me.btnKey15.Font = Nothing
        Me.btnKey15.Name = "btnKey15"
        Me.btnKey15.TabStop = False
        Me.btnKey15.Tag = "47"
        Me.btnKey15.UseVisualStyleBackColor = True
        '
        'btnKey45
        '
        Me.btnKey45.AccessibleDescription = Nothing
        Me.btnKey45.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey45, "btnKey45")
        Me.btnKey45.BackgroundImage = Nothing
        Me.btnKey45.Font = Nothing
        Me.btnKey45.Name = "btnKey45"
        Me.btnKey45.TabStop = False
        Me.btnKey45.Tag = "6C"
        Me.btnKey45.UseVisualStyleBackColor = True
        '
        'btnKey37
        '
        Me.btnKey37.AccessibleDescription = Nothing
        Me.btnKey37.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey37, "btnKey37")
        Me.btnKey37.BackgroundImage = Nothing
        Me.btnKey37.Font = Nothing
        Me.btnKey37.Name = "btnKey37"
        Me.btnKey37.TabStop = False
        Me.btnKey37.Tag = "61"
        Me.btnKey37.UseVisualStyleBackColor = True
        '
        'btnKey2
        '
        Me.btnKey2.AccessibleDescription = Nothing
        Me.btnKey2.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey2, "btnKey2")
        Me.btnKey2.BackgroundImage = Nothing
        Me.btnKey2.Font = Nothing
        Me.btnKey2.Name = "btnKey2"
        Me.btnKey2.TabStop = False
        Me.btnKey2.Tag = "57"
        Me.btnKey2.UseVisualStyleBackColor = True
        '
        'btnKey14
        '
        Me.btnKey14.AccessibleDescription = Nothing
        Me.btnKey14.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey14, "btnKey14")
        Me.btnKey14.BackgroundImage = Nothing
        Me.btnKey14.Font = Nothing
        Me.btnKey14.Name = "btnKey14"
        Me.btnKey14.TabStop = False
        Me.btnKey14.Tag = "46"
        Me.btnKey14.UseVisualStyleBackColor = True
        '
        'btnKey44
        '
        Me.btnKey44.AccessibleDescription = Nothing
        Me.btnKey44.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey44, "btnKey44")
        Me.btnKey44.BackgroundImage = Nothing
        Me.btnKey44.Font = Nothing
        Me.btnKey44.Name = "btnKey44"
        Me.btnKey44.TabStop = False
        Me.btnKey44.Tag = "6B"
        Me.btnKey44.UseVisualStyleBackColor = True
        '
        'btnKey50
        '
        Me.btnKey50.AccessibleDescription = Nothing
        Me.btnKey50.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey50, "btnKey50")
        Me.btnKey50.BackgroundImage = Nothing
        Me.btnKey50.Font = Nothing
        Me.btnKey50.Name = "btnKey50"
        Me.btnKey50.TabStop = False
        Me.btnKey50.Tag = "62"
        Me.btnKey50.UseVisualStyleBackColor = True
        '
        'btnKey3
        '
        Me.btnKey3.AccessibleDescription = Nothing
        Me.btnKey3.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey3, "btnKey3")
        Me.btnKey3.BackgroundImage = Nothing
        Me.btnKey3.Font = Nothing
        Me.btnKey3.Name = "btnKey3"
        Me.btnKey3.TabStop = False
        Me.btnKey3.Tag = "45"
        Me.btnKey3.UseVisualStyleBackColor = True
        '
        'btnKey13
        '
        Me.btnKey13.AccessibleDescription = Nothing
        Me.btnKey13.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey13, "btnKey13")
        Me.btnKey13.BackgroundImage = Nothing
        Me.btnKey13.Font = Nothing
        Me.btnKey13.Name = "btnKey13"
        Me.btnKey13.TabStop = False
        Me.btnKey13.Tag = "44"
        Me.btnKey13.UseVisualStyleBackColor = True
        '
        'btnKey43
        '
        Me.btnKey43.AccessibleDescription = Nothing
        Me.btnKey43.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey43, "btnKey43")
        Me.btnKey43.BackgroundImage = Nothing
        Me.btnKey43.Font = Nothing
        Me.btnKey43.Name = "btnKey43"
        Me.btnKey43.TabStop = False
        Me.btnKey43.Tag = "6A"
        Me.btnKey43.UseVisualStyleBackColor = True
        '
        'btnKey48
        '
        Me.btnKey48.AccessibleDescription = Nothing
        Me.btnKey48.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey48, "btnKey48")
        Me.btnKey48.BackgroundImage = Nothing
        Me.btnKey48.Font = Nothing
        Me.btnKey48.Name = "btnKey48"
        Me.btnKey48.TabStop = False
        Me.btnKey48.Tag = "63"
        Me.btnKey48.UseVisualStyleBackColor = True
        '
        'btnKey4
        '
        Me.btnKey4.AccessibleDescription = Nothing
        Me.btnKey4.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey4, "btnKey4")
        Me.btnKey4.BackgroundImage = Nothing
        Me.btnKey4.Font = Nothing
        Me.btnKey4.Name = "btnKey4"
        Me.btnKey4.TabStop = False
        Me.btnKey4.Tag = "52"
        Me.btnKey4.UseVisualStyleBackColor = True
        '
        'btnKey22
        '
        Me.btnKey22.AccessibleDescription = Nothing
        Me.btnKey22.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey22, "btnKey22")
        Me.btnKey22.BackgroundImage = Nothing
        Me.btnKey22.Font = Nothing
        Me.btnKey22.Name = "btnKey22"
        Me.btnKey22.TabStop = False
        Me.btnKey22.Tag = "43"
        Me.btnKey22.UseVisualStyleBackColor = True
        '
        'btnKey42
        '
        Me.btnKey42.AccessibleDescription = Nothing
        Me.btnKey42.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey42, "btnKey42")
        Me.btnKey42.BackgroundImage = Nothing
        Me.btnKey42.Font = Nothing
        Me.btnKey42.Name = "btnKey42"
        Me.btnKey42.TabStop = False
        Me.btnKey42.Tag = "68"
        Me.btnKey42.UseVisualStyleBackColor = True
        '
        'btnKey39
        '
        Me.btnKey39.AccessibleDescription = Nothing
        Me.btnKey39.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey39, "btnKey39")
        Me.btnKey39.BackgroundImage = Nothing
        Me.btnKey39.Font = Nothing
        Me.btnKey39.Name = "btnKey39"
        Me.btnKey39.TabStop = False
        Me.btnKey39.Tag = "64"
        Me.btnKey39.UseVisualStyleBackColor = True
        '
        'btnKey5
        '
        Me.btnKey5.AccessibleDescription = Nothing
        Me.btnKey5.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey5, "btnKey5")
        Me.btnKey5.BackgroundImage = Nothing
        Me.btnKey5.Font = Nothing
        Me.btnKey5.Name = "btnKey5"
        Me.btnKey5.TabStop = False
        Me.btnKey5.Tag = "54"
        Me.btnKey5.UseVisualStyleBackColor = True
        '
        'btnKey24
        '
        Me.btnKey24.AccessibleDescription = Nothing
        Me.btnKey24.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey24, "btnKey24")
        Me.btnKey24.BackgroundImage = Nothing
        Me.btnKey24.Font = Nothing
        Me.btnKey24.Name = "btnKey24"
        Me.btnKey24.TabStop = False
        Me.btnKey24.Tag = "42"
        Me.btnKey24.UseVisualStyleBackColor = True
        '
        'btnKey41
        '
        Me.btnKey41.AccessibleDescription = Nothing
        Me.btnKey41.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey41, "btnKey41")
        Me.btnKey41.BackgroundImage = Nothing
        Me.btnKey41.Font = Nothing
        Me.btnKey41.Name = "btnKey41"
        Me.btnKey41.TabStop = False
        Me.btnKey41.Tag = "67"
        Me.btnKey41.UseVisualStyleBackColor = True
        '
        'btnKey40
        '
        Me.btnKey40.AccessibleDescription = Nothing
        Me.btnKey40.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey40, "btnKey40")
        Me.btnKey40.BackgroundImage = Nothing
        Me.btnKey40.Font = Nothing
        Me.btnKey40.Name = "btnKey40"
        Me.btnKey40.TabStop = False
        Me.btnKey40.Tag = "66"
        Me.btnKey40.UseVisualStyleBackColor = True
        '
        'btnKey11
        '
        Me.btnKey11.AccessibleDescription = Nothing
        Me.btnKey11.AccessibleName = Nothing
        resources.ApplyResources(Me.btnKey11, "btnKey11")
        Me.btnKey11.BackgroundImage = Nothing
        Me.btnKey11.Font = Nothing
        Me.btnKey11.Name = "btnKey11"
        Me.btnKey11.TabStop = False
        Me.btnKey11.Tag = "41"
        Me.btnKey11.UseVisualStyleBackColor = True
        '
        'pnlAscii
        '
        Me.pnlAscii.AccessibleDescription = Nothing
        Me.pnlAscii.AccessibleName = Nothing
        resources.ApplyResources(Me.pnlAscii, "pnlAscii")
        Me.pnlAscii.BackgroundImage = Nothing
        Me.pnlAscii.Controls.Add(Me.Label6)
        Me.pnlAscii.Controls.Add(Me.lblASCBB1)
        Me.pnlAscii.Controls.Add(Me.lblASCBB2)
        Me.pnlAscii.Controls.Add(Me.Label4)
        Me.pnlAscii.Controls.Add(Me.Label122)
        Me.pnlAscii.Controls.Add(Me.Label96)
        Me.pnlAscii.Controls.Add(Me.Label97)
        Me.pnlAscii.Controls.Add(Me.Label98)
        Me.pnlAscii.Controls.Add(Me.Label99)
        Me.pnlAscii.Controls.Add(Me.Label100)
        Me.pnlAscii.Controls.Add(Me.Label101)
        Me.pnlAscii.Controls.Add(Me.Label102)
        Me.pnlAscii.Controls.Add(Me.Label105)
        Me.pnlAscii.Controls.Add(Me.Label106)
        Me.pnlAscii.Controls.Add(Me.Label107)
        Me.pnlAscii.Controls.Add(Me.Label108)
        Me.pnlAscii.Controls.Add(Me.Label109)
        Me.pnlAscii.Controls.Add(Me.Label110)
        Me.pnlAscii.Controls.Add(Me.Label111)
        Me.pnlAscii.Controls.Add(Me.Label113)
        Me.pnlAscii.Controls.Add(Me.Label112)
        Me.pnlAscii.Controls.Add(Me.Label114)
        Me.pnlAscii.Controls.Add(Me.Label115)
        Me.pnlAscii.Controls.Add(Me.Label116)
        Me.pnlAscii.Controls.Add(Me.Label117)
        Me.pnlAscii.Controls.Add(Me.Label118)
        Me.pnlAscii.Controls.Add(Me.Label119)
        Me.pnlAscii.Controls.Add(Me.Label120)
        Me.pnlAscii.Controls.Add(Me.btnAscii128)
        Me.pnlAscii.Controls.Add(Me.btnAscii127)
        Me.pnlAscii.Controls.Add(Me.btnAscii126)
        Me.pnlAscii.Controls.Add(Me.btnAscii125)
        Me.pnlAscii.Controls.Add(Me.btnAscii124)
        Me.pnlAscii.Controls.Add(Me.btnAscii123)
        Me.pnlAscii.Controls.Add(Me.btnAscii122)
        Me.pnlAscii.Controls.Add(Me.btnAscii121)
        Me.pnlAscii.Controls.Add(Me.btnAscii120)
        Me.pnlAscii.Controls.Add(Me.btnAscii119)
        Me.pnlAscii.Controls.Add(Me.btnAscii118)
        Me.pnlAscii.Controls.Add(Me.btnAscii117)
        Me.pnlAscii.Controls.Add(Me.btnAscii116)
        Me.pnlAscii.Controls.Add(Me.btnAscii115)
        Me.pnlAscii.Controls.Add(Me.btnAscii114)
        Me.pnlAscii.Controls.Add(Me.btnAscii113)
        Me.pnlAscii.Controls.Add(Me.btnAscii112)
        Me.pnlAscii.Controls.Add(Me.btnAscii111)
        Me.pnlAscii.Controls.Add(Me.btnAscii110)
        Me.pnlAscii.Controls.Add(Me.btnAscii109)
        Me.pnlAscii.Controls.Add(Me.btnAscii108)
        Me.pnlAscii.Controls.Add(Me.btnAscii107)
        Me.pnlAscii.Controls.Add(Me.btnAscii106)
        Me.pnlAscii.Controls.Add(Me.btnAscii105)
        Me.pnlAscii.Controls.Add(Me.btnAscii104)
        Me.pnlAscii.Controls.Add(Me.btnAscii103)
        Me.pnlAscii.Controls.Add(Me.btnAscii102)
        Me.pnlAscii.Controls.Add(Me.btnAscii101)
        Me.pnlAscii.Controls.Add(Me.btnAscii100)
        Me.pnlAscii.Controls.Add(Me.btnAscii99)
        Me.pnlAscii.Controls.Add(Me.btnAscii98)
        Me.pnlAscii.Controls.Add(Me.btnAscii97)
        Me.pnlAscii.Controls.Add(Me.btnAscii96)
        Me.pnlAscii.Controls.Add(Me.btnAscii95)
        Me.pnlAscii.Controls.Add(Me.btnAscii94)
        Me.pnlAscii.Controls.Add(Me.btnAscii93)
        Me.pnlAscii.Controls.Add(Me.btnAscii92)
        Me.pnlAscii.Controls.Add(Me.btnAscii91)
        Me.pnlAscii.Controls.Add(Me.btnAscii90)
        Me.pnlAscii.Controls.Add(Me.btnAscii89)
        Me.pnlAscii.Controls.Add(Me.btnAscii88)
        Me.pnlAscii.Controls.Add(Me.btnAscii87)
        Me.pnlAscii.Controls.Add(Me.btnAscii86)
        Me.pnlAscii.Controls.Add(Me.btnAscii85)
        Me.pnlAscii.Controls.Add(Me.btnAscii84)
        Me.pnlAscii.Controls.Add(Me.btnAscii83)
        Me.pnlAscii.Controls.Add(Me.btnAscii82)
        Me.pnlAscii.Controls.Add(Me.btnAscii81)
        Me.pnlAscii.Controls.Add(Me.btnAscii80)
        Me.pnlAscii.Controls.Add(Me.btnAscii79)
        Me.pnlAscii.Controls.Add(Me.btnAscii78)
        Me.pnlAscii.Controls.Add(Me.btnAscii77)
        Me.pnlAscii.Controls.Add(Me.btnAscii76)
        Me.pnlAscii.Controls.Add(Me.btnAscii75)
        Me.pnlAscii.Controls.Add(Me.btnAscii74)
        Me.pnlAscii.Controls.Add(Me.btnAscii73)
        Me.pnlAscii.Controls.Add(Me.btnAscii72)
        Me.pnlAscii.Controls.Add(Me.btnAscii71)
        Me.pnlAscii.Controls.Add(Me.btnAscii70)
        Me.pnlAscii.Controls.Add(Me.btnAscii69)
        Me.pnlAscii.Controls.Add(Me.btnAscii68)
        Me.pnlAscii.Controls.Add(Me.btnAscii67)
        Me.pnlAscii.Controls.Add(Me.btnAscii66)
        Me.pnlAscii.Controls.Add(Me.btnAscii65)
        Me.pnlAscii.Controls.Add(Me.btnAscii64)
        Me.pnlAscii.Controls.Add(Me.btnAscii63)
        Me.pnlAscii.Controls.Add(Me.btnAscii62)
        Me.pnlAscii.Controls.Add(Me.btnAscii61)
        Me.pnlAscii.Controls.Add(Me.btnAscii60)
        Me.pnlAscii.Controls.Add(Me.btnAscii59)
        Me.pnlAscii.Controls.Add(Me.btnAscii58)
        Me.pnlAscii.Controls.Add(Me.btnAscii57)
        Me.pnlAscii.Controls.Add(Me.btnAscii56)
        Me.pnlAscii.Controls.Add(Me.btnAscii55)
        Me.pnlAscii.Controls.Add(Me.btnAscii54)
        Me.pnlAscii.Controls.Add(Me.btnAscii53)
        Me.pnlAscii.Controls.Add(Me.btnAscii52)
        Me.pnlAscii.Controls.Add(Me.btnAscii51)
        Me.pnlAscii.Controls.Add(Me.btnAscii50)
        Me.pnlAscii.Controls.Add(Me.btnAscii49)
        Me.pnlAscii.Controls.Add(Me.btnAscii48)
        Me.pnlAscii.Controls.Add(Me.btnAscii47)
        Me.pnlAscii.Controls.Add(Me.btnAscii46)
        Me.pnlAscii.Controls.Add(Me.btnAscii45)
        Me.pnlAscii.Controls.Add(Me.btnAscii44)
        Me.pnlAscii.Controls.Add(Me.btnAscii43)
        Me.pnlAscii.Controls.Add(Me.btnAscii42)
        Me.pnlAscii.Controls.Add(Me.btnAscii41)
        Me.pnlAscii.Controls.Add(Me.btnAscii40)
        Me.pnlAscii.Controls.Add(Me.btnAscii39)
        Me.pnlAscii.Controls.Add(Me.btnAscii38)
        Me.pnlAscii.Controls.Add(Me.btnAscii37)
        Me.pnlAscii.Controls.Add(Me.btnAscii36)
        Me.pnlAscii.Controls.Add(Me.btnAscii35)
        Me.pnlAscii.Controls.Add(Me.btnAscii34)
        Me.pnlAscii.Controls.Add(Me.btnAscii33)
        Me.pnlAscii.Controls.Add(Me.btnAscii32)
        Me.pnlAscii.Controls.Add(Me.btnAscii31)
        Me.pnlAscii.Controls.Add(Me.btnAscii30)
        Me.pnlAscii.Controls.Add(Me.btnAscii29)
        Me.pnlAscii.Controls.Add(Me.btnAscii28)
        Me.pnlAscii.Controls.Add(Me.btnAscii27)
        Me.pnlAscii.Controls.Add(Me.btnAscii26)
        Me.pnlAscii.Controls.Add(Me.btnAscii25)
        Me.pnlAscii.Controls.Add(Me.btnAscii24)
        Me.pnlAscii.Controls.Add(Me.btnAscii23)
        Me.pnlAscii.Controls.Add(Me.btnAscii22)
        Me.pnlAscii.Controls.Add(Me.btnAscii21)
        Me.pnlAscii.Controls.Add(Me.btnAscii20)
        Me.pnlAscii.Controls.Add(Me.btnAscii19)
        Me.pnlAscii.Controls.Add(Me.btnAscii18)
        Me.pnlAscii.Controls.Add(Me.btnAscii17)
        Me.pnlAscii.Controls.Add(Me.btnAscii16)
        Me.pnlAscii.Controls.Add(Me.btnAscii15)
        Me.pnlAscii.Controls.Add(Me.btnAscii14)
        Me.pnlAscii.Controls.Add(Me.btnAscii13)
        Me.pnlAscii.Controls.Add(Me.btnAscii12)
        Me.pnlAscii.Controls.Add(Me.btnAscii11)
        Me.pnlAscii.Controls.Add(Me.btnAscii10)
        Me.pnlAscii.Controls.Add(Me.btnAscii9)
        Me.pnlAscii.Controls.Add(Me.btnAscii8)
        Me.pnlAscii.Controls.Add(Me.btnAscii7)
        Me.pnlAscii.Controls.Add(Me.btnAscii6)
        Me.pnlAscii.Controls.Add(Me.btnAscii5)
        Me.pnlAscii.Controls.Add(Me.btnAscii4)
        Me.pnlAscii.Controls.Add(Me.btnAscii3)
        Me.pnlAscii.Controls.Add(Me.btnAscii2)
        Me.pnlAscii.Controls.Add(Me.btnAscii1)
        Me.pnlAscii.Font = Nothing
        Me.pnlAscii.Name = "pnlAscii"
        Me.pnlAscii.TabStop = False
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'lblASCBB1
        '
        Me.lblASCBB1.AccessibleDescription = Nothing
        Me.lblASCBB1.AccessibleName = Nothing
        resources.ApplyResources(Me.lblASCBB1, "lblASCBB1")
        Me.lblASCBB1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblASCBB1.Name = "lblASCBB1"
        '
        'lblASCBB2
        '
        Me.lblASCBB2.AccessibleDescription = Nothing
        Me.lblASCBB2.AccessibleName = Nothing
        resources.ApplyResources(Me.lblASCBB2, "lblASCBB2")
        Me.lblASCBB2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblASCBB2.Name = "lblASCBB2"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'Label122
        '
        Me.Label122.AccessibleDescription = Nothing
        Me.Label122.AccessibleName = Nothing
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.Font = Nothing
        Me.Label122.Name = "Label122"
        '
        'Label96
        '
        Me.Label96.AccessibleDescription = Nothing
        Me.Label96.AccessibleName = Nothing
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.Font = Nothing
        Me.Label96.Name = "Label96"
        '
        'Label97
        '
        Me.Label97.AccessibleDescription = Nothing
        Me.Label97.AccessibleName = Nothing
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.Font = Nothing
        Me.Label97.Name = "Label97"
        '
        'Label98
        '
        Me.Label98.AccessibleDescription = Nothing
        Me.Label98.AccessibleName = Nothing
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.Font = Nothing
        Me.Label98.Name = "Label98"
        '
        'Label99
        '
        Me.Label99.AccessibleDescription = Nothing
        Me.Label99.AccessibleName = Nothing
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.Font = Nothing
        Me.Label99.Name = "Label99"
        '
        'Label100
        '
        Me.Label100.AccessibleDescription = Nothing
        Me.Label100.AccessibleName = Nothing
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.Font = Nothing
        Me.Label100.Name = "Label100"
        '
        'Label101
        '
        Me.Label101.AccessibleDescription = Nothing
        Me.Label101.AccessibleName = Nothing
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Font = Nothing
        Me.Label101.Name = "Label101"
        '
        'Label102
        '
        Me.Label102.AccessibleDescription = Nothing
        Me.Label102.AccessibleName = Nothing
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Font = Nothing
        Me.Label102.Name = "Label102"
        '
        'Label105
        '
        Me.Label105.AccessibleDescription = Nothing
        Me.Label105.AccessibleName = Nothing
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.Font = Nothing
        Me.Label105.Name = "Label105"
        '
        'Label106
        '
        Me.Label106.AccessibleDescription = Nothing
        Me.Label106.AccessibleName = Nothing
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.Font = Nothing
        Me.Label106.Name = "Label106"
        '
        'Label107
        '
        Me.Label107.AccessibleDescription = Nothing
        Me.Label107.AccessibleName = Nothing
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.Font = Nothing
        Me.Label107.Name = "Label107"
        '
        'Label108
        '
        Me.Label108.AccessibleDescription = Nothing
        Me.Label108.AccessibleName = Nothing
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.Font = Nothing
        Me.Label108.Name = "Label108"
        '
        'Label109
        '
        Me.Label109.AccessibleDescription = Nothing
        Me.Label109.AccessibleName = Nothing
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.Font = Nothing
        Me.Label109.Name = "Label109"
        '
        'Label110
        '
        Me.Label110.AccessibleDescription = Nothing
        Me.Label110.AccessibleName = Nothing
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.Font = Nothing
        Me.Label110.Name = "Label110"
        '
        'Label111
        '
        Me.Label111.AccessibleDescription = Nothing
        Me.Label111.AccessibleName = Nothing
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.Font = Nothing
        Me.Label111.Name = "Label111"
        '
        'Label113
        '
        Me.Label113.AccessibleDescription = Nothing
        Me.Label113.AccessibleName = Nothing
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.Font = Nothing
        Me.Label113.Name = "Label113"
        '
        'Label112
        '
        Me.Label112.AccessibleDescription = Nothing
        Me.Label112.AccessibleName = Nothing
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.Font = Nothing
        Me.Label112.Name = "Label112"
        '
        'Label114
        '
        Me.Label114.AccessibleDescription = Nothing
        Me.Label114.AccessibleName = Nothing
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.Font = Nothing
        Me.Label114.Name = "Label114"
        '
        'Label115
        '
        Me.Label115.AccessibleDescription = Nothing
        Me.Label115.AccessibleName = Nothing
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.Font = Nothing
        Me.Label115.Name = "Label115"
        '
        'Label116
        '
        Me.Label116.AccessibleDescription = Nothing
        Me.Label116.AccessibleName = Nothing
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.Font = Nothing
        Me.Label116.Name = "Label116"
        '
        'Label117
        '
        Me.Label117.AccessibleDescription = Nothing
        Me.Label117.AccessibleName = Nothing
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.Font = Nothing
    End Sub
End Class
End Namespace
