Namespace TordaFen
Partial Class frmCmdRecv
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCmdRecv))
        Me.Label117.Name = "Label117"
        Me.Label118.AccessibleDescription = Nothing
        Me.Label118.AccessibleName = Nothing
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.Font = Nothing
        Me.Label118.Name = "Label118"
        Me.Label119.AccessibleDescription = Nothing
        Me.Label119.AccessibleName = Nothing
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.Font = Nothing
        Me.Label119.Name = "Label119"
        Me.Label120.AccessibleDescription = Nothing
        Me.Label120.AccessibleName = Nothing
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.Font = Nothing
        Me.Label120.Name = "Label120"
        Me.btnAscii128.AccessibleDescription = Nothing
        Me.btnAscii128.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii128, "btnAscii128")
        Me.btnAscii128.BackgroundImage = Nothing
        Me.btnAscii128.Name = "btnAscii128"
        Me.btnAscii128.TabStop = False
        Me.btnAscii128.Tag = "7F"
        Me.btnAscii128.UseVisualStyleBackColor = True
        Me.btnAscii127.AccessibleDescription = Nothing
        Me.btnAscii127.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii127, "btnAscii127")
        Me.btnAscii127.BackgroundImage = Nothing
        Me.btnAscii127.Name = "btnAscii127"
        Me.btnAscii127.TabStop = False
        Me.btnAscii127.Tag = "7E"
        Me.btnAscii127.UseVisualStyleBackColor = True
        Me.btnAscii126.AccessibleDescription = Nothing
        Me.btnAscii126.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii126, "btnAscii126")
        Me.btnAscii126.BackgroundImage = Nothing
        Me.btnAscii126.Name = "btnAscii126"
        Me.btnAscii126.TabStop = False
        Me.btnAscii126.Tag = "7D"
        Me.btnAscii126.UseVisualStyleBackColor = True
        Me.btnAscii125.AccessibleDescription = Nothing
        Me.btnAscii125.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii125, "btnAscii125")
        Me.btnAscii125.BackgroundImage = Nothing
        Me.btnAscii125.Name = "btnAscii125"
        Me.btnAscii125.TabStop = False
        Me.btnAscii125.Tag = "7C"
        Me.btnAscii125.UseVisualStyleBackColor = True
        Me.btnAscii124.AccessibleDescription = Nothing
        Me.btnAscii124.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii124, "btnAscii124")
        Me.btnAscii124.BackgroundImage = Nothing
        Me.btnAscii124.Name = "btnAscii124"
        Me.btnAscii124.TabStop = False
        Me.btnAscii124.Tag = "7B"
        Me.btnAscii124.UseVisualStyleBackColor = True
        Me.btnAscii123.AccessibleDescription = Nothing
        Me.btnAscii123.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii123, "btnAscii123")
        Me.btnAscii123.BackgroundImage = Nothing
        Me.btnAscii123.Name = "btnAscii123"
        Me.btnAscii123.TabStop = False
        Me.btnAscii123.Tag = "7A"
        Me.btnAscii123.UseVisualStyleBackColor = True
        Me.btnAscii122.AccessibleDescription = Nothing
        Me.btnAscii122.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii122, "btnAscii122")
        Me.btnAscii122.BackgroundImage = Nothing
        Me.btnAscii122.Name = "btnAscii122"
        Me.btnAscii122.TabStop = False
        Me.btnAscii122.Tag = "79"
        Me.btnAscii122.UseVisualStyleBackColor = True
        Me.btnAscii121.AccessibleDescription = Nothing
        Me.btnAscii121.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii121, "btnAscii121")
        Me.btnAscii121.BackgroundImage = Nothing
        Me.btnAscii121.Name = "btnAscii121"
        Me.btnAscii121.TabStop = False
        Me.btnAscii121.Tag = "78"
        Me.btnAscii121.UseVisualStyleBackColor = True
        Me.btnAscii120.AccessibleDescription = Nothing
        Me.btnAscii120.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii120, "btnAscii120")
        Me.btnAscii120.BackgroundImage = Nothing
        Me.btnAscii120.Name = "btnAscii120"
        Me.btnAscii120.TabStop = False
        Me.btnAscii120.Tag = "77"
        Me.btnAscii120.UseVisualStyleBackColor = True
        Me.btnAscii119.AccessibleDescription = Nothing
        Me.btnAscii119.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii119, "btnAscii119")
        Me.btnAscii119.BackgroundImage = Nothing
        Me.btnAscii119.Name = "btnAscii119"
        Me.btnAscii119.TabStop = False
        Me.btnAscii119.Tag = "76"
        Me.btnAscii119.UseVisualStyleBackColor = True
        Me.btnAscii118.AccessibleDescription = Nothing
        Me.btnAscii118.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii118, "btnAscii118")
        Me.btnAscii118.BackgroundImage = Nothing
        Me.btnAscii118.Name = "btnAscii118"
        Me.btnAscii118.TabStop = False
        Me.btnAscii118.Tag = "75"
        Me.btnAscii118.UseVisualStyleBackColor = True
        Me.btnAscii117.AccessibleDescription = Nothing
        Me.btnAscii117.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii117, "btnAscii117")
        Me.btnAscii117.BackgroundImage = Nothing
        Me.btnAscii117.Name = "btnAscii117"
        Me.btnAscii117.TabStop = False
        Me.btnAscii117.Tag = "74"
        Me.btnAscii117.UseVisualStyleBackColor = True
        Me.btnAscii116.AccessibleDescription = Nothing
        Me.btnAscii116.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii116, "btnAscii116")
        Me.btnAscii116.BackgroundImage = Nothing
        Me.btnAscii116.Name = "btnAscii116"
        Me.btnAscii116.TabStop = False
        Me.btnAscii116.Tag = "73"
        Me.btnAscii116.UseVisualStyleBackColor = True
        Me.btnAscii115.AccessibleDescription = Nothing
        Me.btnAscii115.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii115, "btnAscii115")
        Me.btnAscii115.BackgroundImage = Nothing
        Me.btnAscii115.Name = "btnAscii115"
        Me.btnAscii115.TabStop = False
        Me.btnAscii115.Tag = "72"
        Me.btnAscii115.UseVisualStyleBackColor = True
        Me.btnAscii114.AccessibleDescription = Nothing
        Me.btnAscii114.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii114, "btnAscii114")
        Me.btnAscii114.BackgroundImage = Nothing
        Me.btnAscii114.Name = "btnAscii114"
        Me.btnAscii114.TabStop = False
        Me.btnAscii114.Tag = "71"
        Me.btnAscii114.UseVisualStyleBackColor = True
        Me.btnAscii113.AccessibleDescription = Nothing
        Me.btnAscii113.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii113, "btnAscii113")
        Me.btnAscii113.BackgroundImage = Nothing
        Me.btnAscii113.Name = "btnAscii113"
        Me.btnAscii113.TabStop = False
        Me.btnAscii113.Tag = "70"
        Me.btnAscii113.UseVisualStyleBackColor = True
        Me.btnAscii112.AccessibleDescription = Nothing
        Me.btnAscii112.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii112, "btnAscii112")
        Me.btnAscii112.BackgroundImage = Nothing
        Me.btnAscii112.Name = "btnAscii112"
        Me.btnAscii112.TabStop = False
        Me.btnAscii112.Tag = "6F"
        Me.btnAscii112.UseVisualStyleBackColor = True
        Me.btnAscii111.AccessibleDescription = Nothing
        Me.btnAscii111.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii111, "btnAscii111")
        Me.btnAscii111.BackgroundImage = Nothing
        Me.btnAscii111.Name = "btnAscii111"
        Me.btnAscii111.TabStop = False
        Me.btnAscii111.Tag = "6E"
        Me.btnAscii111.UseVisualStyleBackColor = True
        Me.btnAscii110.AccessibleDescription = Nothing
        Me.btnAscii110.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii110, "btnAscii110")
        Me.btnAscii110.BackgroundImage = Nothing
        Me.btnAscii110.Name = "btnAscii110"
        Me.btnAscii110.TabStop = False
        Me.btnAscii110.Tag = "6D"
        Me.btnAscii110.UseVisualStyleBackColor = True
        Me.btnAscii109.AccessibleDescription = Nothing
        Me.btnAscii109.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii109, "btnAscii109")
        Me.btnAscii109.BackgroundImage = Nothing
        Me.btnAscii109.Name = "btnAscii109"
        Me.btnAscii109.TabStop = False
        Me.btnAscii109.Tag = "6C"
        Me.btnAscii109.UseVisualStyleBackColor = True
        Me.btnAscii108.AccessibleDescription = Nothing
        Me.btnAscii108.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii108, "btnAscii108")
        Me.btnAscii108.BackgroundImage = Nothing
        Me.btnAscii108.Name = "btnAscii108"
        Me.btnAscii108.TabStop = False
        Me.btnAscii108.Tag = "6B"
        Me.btnAscii108.UseVisualStyleBackColor = True
        Me.btnAscii107.AccessibleDescription = Nothing
        Me.btnAscii107.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii107, "btnAscii107")
        Me.btnAscii107.BackgroundImage = Nothing
        Me.btnAscii107.Name = "btnAscii107"
        Me.btnAscii107.TabStop = False
        Me.btnAscii107.Tag = "6A"
        Me.btnAscii107.UseVisualStyleBackColor = True
        Me.btnAscii106.AccessibleDescription = Nothing
        Me.btnAscii106.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii106, "btnAscii106")
        Me.btnAscii106.BackgroundImage = Nothing
        Me.btnAscii106.Name = "btnAscii106"
        Me.btnAscii106.TabStop = False
        Me.btnAscii106.Tag = "69"
        Me.btnAscii106.UseVisualStyleBackColor = True
        Me.btnAscii105.AccessibleDescription = Nothing
        Me.btnAscii105.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii105, "btnAscii105")
        Me.btnAscii105.BackgroundImage = Nothing
        Me.btnAscii105.Name = "btnAscii105"
        Me.btnAscii105.TabStop = False
        Me.btnAscii105.Tag = "68"
        Me.btnAscii105.UseVisualStyleBackColor = True
        Me.btnAscii104.AccessibleDescription = Nothing
        Me.btnAscii104.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii104, "btnAscii104")
        Me.btnAscii104.BackgroundImage = Nothing
        Me.btnAscii104.Name = "btnAscii104"
        Me.btnAscii104.TabStop = False
        Me.btnAscii104.Tag = "67"
        Me.btnAscii104.UseVisualStyleBackColor = True
        Me.btnAscii103.AccessibleDescription = Nothing
        Me.btnAscii103.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii103, "btnAscii103")
        Me.btnAscii103.BackgroundImage = Nothing
        Me.btnAscii103.Name = "btnAscii103"
        Me.btnAscii103.TabStop = False
        Me.btnAscii103.Tag = "66"
        Me.btnAscii103.UseVisualStyleBackColor = True
        Me.btnAscii102.AccessibleDescription = Nothing
        Me.btnAscii102.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii102, "btnAscii102")
        Me.btnAscii102.BackgroundImage = Nothing
        Me.btnAscii102.Name = "btnAscii102"
        Me.btnAscii102.TabStop = False
        Me.btnAscii102.Tag = "65"
        Me.btnAscii102.UseVisualStyleBackColor = True
        Me.btnAscii101.AccessibleDescription = Nothing
        Me.btnAscii101.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii101, "btnAscii101")
        Me.btnAscii101.BackgroundImage = Nothing
        Me.btnAscii101.Name = "btnAscii101"
        Me.btnAscii101.TabStop = False
        Me.btnAscii101.Tag = "64"
        Me.btnAscii101.UseVisualStyleBackColor = True
        Me.btnAscii100.AccessibleDescription = Nothing
        Me.btnAscii100.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii100, "btnAscii100")
        Me.btnAscii100.BackgroundImage = Nothing
        Me.btnAscii100.Name = "btnAscii100"
        Me.btnAscii100.TabStop = False
        Me.btnAscii100.Tag = "63"
        Me.btnAscii100.UseVisualStyleBackColor = True
        Me.btnAscii99.AccessibleDescription = Nothing
        Me.btnAscii99.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii99, "btnAscii99")
        Me.btnAscii99.BackgroundImage = Nothing
        Me.btnAscii99.Name = "btnAscii99"
        Me.btnAscii99.TabStop = False
        Me.btnAscii99.Tag = "62"
        Me.btnAscii99.UseVisualStyleBackColor = True
        Me.btnAscii98.AccessibleDescription = Nothing
        Me.btnAscii98.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii98, "btnAscii98")
        Me.btnAscii98.BackgroundImage = Nothing
        Me.btnAscii98.Name = "btnAscii98"
        Me.btnAscii98.TabStop = False
        Me.btnAscii98.Tag = "61"
        Me.btnAscii98.UseVisualStyleBackColor = True
        Me.btnAscii97.AccessibleDescription = Nothing
        Me.btnAscii97.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii97, "btnAscii97")
        Me.btnAscii97.BackgroundImage = Nothing
        Me.btnAscii97.Name = "btnAscii97"
        Me.btnAscii97.TabStop = False
        Me.btnAscii97.Tag = "60"
        Me.btnAscii97.UseVisualStyleBackColor = True
        Me.btnAscii96.AccessibleDescription = Nothing
        Me.btnAscii96.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii96, "btnAscii96")
        Me.btnAscii96.BackgroundImage = Nothing
        Me.btnAscii96.Name = "btnAscii96"
        Me.btnAscii96.TabStop = False
        Me.btnAscii96.Tag = "5F"
        Me.btnAscii96.UseVisualStyleBackColor = True
        Me.btnAscii95.AccessibleDescription = Nothing
        Me.btnAscii95.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii95, "btnAscii95")
        Me.btnAscii95.BackgroundImage = Nothing
        Me.btnAscii95.Name = "btnAscii95"
        Me.btnAscii95.TabStop = False
        Me.btnAscii95.Tag = "5E"
        Me.btnAscii95.UseVisualStyleBackColor = True
        Me.btnAscii94.AccessibleDescription = Nothing
        Me.btnAscii94.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii94, "btnAscii94")
        Me.btnAscii94.BackgroundImage = Nothing
        Me.btnAscii94.Name = "btnAscii94"
        Me.btnAscii94.TabStop = False
        Me.btnAscii94.Tag = "5D"
        Me.btnAscii94.UseVisualStyleBackColor = True
        Me.btnAscii93.AccessibleDescription = Nothing
        Me.btnAscii93.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii93, "btnAscii93")
        Me.btnAscii93.BackgroundImage = Nothing
        Me.btnAscii93.Name = "btnAscii93"
        Me.btnAscii93.TabStop = False
        Me.btnAscii93.Tag = "5C"
        Me.btnAscii93.UseVisualStyleBackColor = True
        Me.btnAscii92.AccessibleDescription = Nothing
        Me.btnAscii92.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii92, "btnAscii92")
        Me.btnAscii92.BackgroundImage = Nothing
        Me.btnAscii92.Name = "btnAscii92"
        Me.btnAscii92.TabStop = False
        Me.btnAscii92.Tag = "5B"
        Me.btnAscii92.UseVisualStyleBackColor = True
        Me.btnAscii91.AccessibleDescription = Nothing
        Me.btnAscii91.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii91, "btnAscii91")
        Me.btnAscii91.BackgroundImage = Nothing
        Me.btnAscii91.Name = "btnAscii91"
        Me.btnAscii91.TabStop = False
        Me.btnAscii91.Tag = "5A"
        Me.btnAscii91.UseVisualStyleBackColor = True
        Me.btnAscii90.AccessibleDescription = Nothing
        Me.btnAscii90.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii90, "btnAscii90")
        Me.btnAscii90.BackgroundImage = Nothing
        Me.btnAscii90.Name = "btnAscii90"
        Me.btnAscii90.TabStop = False
        Me.btnAscii90.Tag = "59"
        Me.btnAscii90.UseVisualStyleBackColor = True
        Me.btnAscii89.AccessibleDescription = Nothing
        Me.btnAscii89.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii89, "btnAscii89")
        Me.btnAscii89.BackgroundImage = Nothing
        Me.btnAscii89.Name = "btnAscii89"
        Me.btnAscii89.TabStop = False
        Me.btnAscii89.Tag = "58"
        Me.btnAscii89.UseVisualStyleBackColor = True
        Me.btnAscii88.AccessibleDescription = Nothing
        Me.btnAscii88.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii88, "btnAscii88")
        Me.btnAscii88.BackgroundImage = Nothing
        Me.btnAscii88.Name = "btnAscii88"
        Me.btnAscii88.TabStop = False
        Me.btnAscii88.Tag = "57"
        Me.btnAscii88.UseVisualStyleBackColor = True
        Me.btnAscii87.AccessibleDescription = Nothing
        Me.btnAscii87.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii87, "btnAscii87")
        Me.btnAscii87.BackgroundImage = Nothing
        Me.btnAscii87.Name = "btnAscii87"
        Me.btnAscii87.TabStop = False
        Me.btnAscii87.Tag = "56"
        Me.btnAscii87.UseVisualStyleBackColor = True
        Me.btnAscii86.AccessibleDescription = Nothing
        Me.btnAscii86.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii86, "btnAscii86")
        Me.btnAscii86.BackgroundImage = Nothing
        Me.btnAscii86.Name = "btnAscii86"
        Me.btnAscii86.TabStop = False
        Me.btnAscii86.Tag = "55"
        Me.btnAscii86.UseVisualStyleBackColor = True
        Me.btnAscii85.AccessibleDescription = Nothing
        Me.btnAscii85.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii85, "btnAscii85")
        Me.btnAscii85.BackgroundImage = Nothing
        Me.btnAscii85.Name = "btnAscii85"
        Me.btnAscii85.TabStop = False
        Me.btnAscii85.Tag = "54"
        Me.btnAscii85.UseVisualStyleBackColor = True
        Me.btnAscii84.AccessibleDescription = Nothing
        Me.btnAscii84.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii84, "btnAscii84")
        Me.btnAscii84.BackgroundImage = Nothing
        Me.btnAscii84.Name = "btnAscii84"
        Me.btnAscii84.TabStop = False
        Me.btnAscii84.Tag = "53"
        Me.btnAscii84.UseVisualStyleBackColor = True
        Me.btnAscii83.AccessibleDescription = Nothing
        Me.btnAscii83.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii83, "btnAscii83")
        Me.btnAscii83.BackgroundImage = Nothing
        Me.btnAscii83.Name = "btnAscii83"
        Me.btnAscii83.TabStop = False
        Me.btnAscii83.Tag = "52"
        Me.btnAscii83.UseVisualStyleBackColor = True
        Me.btnAscii82.AccessibleDescription = Nothing
        Me.btnAscii82.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii82, "btnAscii82")
        Me.btnAscii82.BackgroundImage = Nothing
        Me.btnAscii82.Name = "btnAscii82"
        Me.btnAscii82.TabStop = False
        Me.btnAscii82.Tag = "51"
        Me.btnAscii82.UseVisualStyleBackColor = True
        Me.btnAscii81.AccessibleDescription = Nothing
        Me.btnAscii81.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii81, "btnAscii81")
        Me.btnAscii81.BackgroundImage = Nothing
        Me.btnAscii81.Name = "btnAscii81"
        Me.btnAscii81.TabStop = False
        Me.btnAscii81.Tag = "50"
        Me.btnAscii81.UseVisualStyleBackColor = True
        Me.btnAscii80.AccessibleDescription = Nothing
        Me.btnAscii80.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii80, "btnAscii80")
        Me.btnAscii80.BackgroundImage = Nothing
        Me.btnAscii80.Name = "btnAscii80"
        Me.btnAscii80.TabStop = False
        Me.btnAscii80.Tag = "4F"
        Me.btnAscii80.UseVisualStyleBackColor = True
        Me.btnAscii79.AccessibleDescription = Nothing
        Me.btnAscii79.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii79, "btnAscii79")
        Me.btnAscii79.BackgroundImage = Nothing
        Me.btnAscii79.Name = "btnAscii79"
        Me.btnAscii79.TabStop = False
        Me.btnAscii79.Tag = "4E"
        Me.btnAscii79.UseVisualStyleBackColor = True
        Me.btnAscii78.AccessibleDescription = Nothing
        Me.btnAscii78.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii78, "btnAscii78")
        Me.btnAscii78.BackgroundImage = Nothing
        Me.btnAscii78.Name = "btnAscii78"
        Me.btnAscii78.TabStop = False
        Me.btnAscii78.Tag = "4D"
        Me.btnAscii78.UseVisualStyleBackColor = True
        Me.btnAscii77.AccessibleDescription = Nothing
        Me.btnAscii77.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii77, "btnAscii77")
        Me.btnAscii77.BackgroundImage = Nothing
        Me.btnAscii77.Name = "btnAscii77"
        Me.btnAscii77.TabStop = False
        Me.btnAscii77.Tag = "4C"
        Me.btnAscii77.UseVisualStyleBackColor = True
        Me.btnAscii76.AccessibleDescription = Nothing
        Me.btnAscii76.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii76, "btnAscii76")
        Me.btnAscii76.BackgroundImage = Nothing
        Me.btnAscii76.Name = "btnAscii76"
        Me.btnAscii76.TabStop = False
        Me.btnAscii76.Tag = "4B"
        Me.btnAscii76.UseVisualStyleBackColor = True
        Me.btnAscii75.AccessibleDescription = Nothing
        Me.btnAscii75.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii75, "btnAscii75")
        Me.btnAscii75.BackgroundImage = Nothing
        Me.btnAscii75.Name = "btnAscii75"
        Me.btnAscii75.TabStop = False
        Me.btnAscii75.Tag = "4A"
        Me.btnAscii75.UseVisualStyleBackColor = True
        Me.btnAscii74.AccessibleDescription = Nothing
        Me.btnAscii74.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii74, "btnAscii74")
        Me.btnAscii74.BackgroundImage = Nothing
        Me.btnAscii74.Name = "btnAscii74"
        Me.btnAscii74.TabStop = False
        Me.btnAscii74.Tag = "49"
        Me.btnAscii74.UseVisualStyleBackColor = True
        Me.btnAscii73.AccessibleDescription = Nothing
        Me.btnAscii73.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii73, "btnAscii73")
        Me.btnAscii73.BackgroundImage = Nothing
        Me.btnAscii73.Name = "btnAscii73"
        Me.btnAscii73.TabStop = False
        Me.btnAscii73.Tag = "48"
        Me.btnAscii73.UseVisualStyleBackColor = True
        Me.btnAscii72.AccessibleDescription = Nothing
        Me.btnAscii72.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii72, "btnAscii72")
        Me.btnAscii72.BackgroundImage = Nothing
        Me.btnAscii72.Name = "btnAscii72"
        Me.btnAscii72.TabStop = False
        Me.btnAscii72.Tag = "47"
        Me.btnAscii72.UseVisualStyleBackColor = True
        Me.btnAscii71.AccessibleDescription = Nothing
        Me.btnAscii71.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii71, "btnAscii71")
        Me.btnAscii71.BackgroundImage = Nothing
        Me.btnAscii71.Name = "btnAscii71"
        Me.btnAscii71.TabStop = False
        Me.btnAscii71.Tag = "46"
        Me.btnAscii71.UseVisualStyleBackColor = True
        Me.btnAscii70.AccessibleDescription = Nothing
        Me.btnAscii70.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii70, "btnAscii70")
        Me.btnAscii70.BackgroundImage = Nothing
        Me.btnAscii70.Name = "btnAscii70"
        Me.btnAscii70.TabStop = False
        Me.btnAscii70.Tag = "45"
        Me.btnAscii70.UseVisualStyleBackColor = True
        Me.btnAscii69.AccessibleDescription = Nothing
        Me.btnAscii69.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii69, "btnAscii69")
        Me.btnAscii69.BackgroundImage = Nothing
        Me.btnAscii69.Name = "btnAscii69"
        Me.btnAscii69.TabStop = False
        Me.btnAscii69.Tag = "44"
        Me.btnAscii69.UseVisualStyleBackColor = True
        Me.btnAscii68.AccessibleDescription = Nothing
        Me.btnAscii68.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii68, "btnAscii68")
        Me.btnAscii68.BackgroundImage = Nothing
        Me.btnAscii68.Name = "btnAscii68"
        Me.btnAscii68.TabStop = False
        Me.btnAscii68.Tag = "43"
        Me.btnAscii68.UseVisualStyleBackColor = True
        Me.btnAscii67.AccessibleDescription = Nothing
        Me.btnAscii67.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii67, "btnAscii67")
        Me.btnAscii67.BackgroundImage = Nothing
        Me.btnAscii67.Name = "btnAscii67"
        Me.btnAscii67.TabStop = False
        Me.btnAscii67.Tag = "42"
        Me.btnAscii67.UseVisualStyleBackColor = True
        Me.btnAscii66.AccessibleDescription = Nothing
        Me.btnAscii66.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii66, "btnAscii66")
        Me.btnAscii66.BackgroundImage = Nothing
        Me.btnAscii66.Name = "btnAscii66"
        Me.btnAscii66.TabStop = False
        Me.btnAscii66.Tag = "41"
        Me.btnAscii66.UseVisualStyleBackColor = True
        Me.btnAscii65.AccessibleDescription = Nothing
        Me.btnAscii65.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii65, "btnAscii65")
        Me.btnAscii65.BackgroundImage = Nothing
        Me.btnAscii65.Name = "btnAscii65"
        Me.btnAscii65.TabStop = False
        Me.btnAscii65.Tag = "40"
        Me.btnAscii65.UseVisualStyleBackColor = True
        Me.btnAscii64.AccessibleDescription = Nothing
        Me.btnAscii64.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii64, "btnAscii64")
        Me.btnAscii64.BackgroundImage = Nothing
        Me.btnAscii64.Name = "btnAscii64"
        Me.btnAscii64.TabStop = False
        Me.btnAscii64.Tag = "3F"
        Me.btnAscii64.UseVisualStyleBackColor = True
        Me.btnAscii63.AccessibleDescription = Nothing
        Me.btnAscii63.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii63, "btnAscii63")
        Me.btnAscii63.BackgroundImage = Nothing
        Me.btnAscii63.Name = "btnAscii63"
        Me.btnAscii63.TabStop = False
        Me.btnAscii63.Tag = "3E"
        Me.btnAscii63.UseVisualStyleBackColor = True
        Me.btnAscii62.AccessibleDescription = Nothing
        Me.btnAscii62.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii62, "btnAscii62")
        Me.btnAscii62.BackgroundImage = Nothing
        Me.btnAscii62.Name = "btnAscii62"
        Me.btnAscii62.TabStop = False
        Me.btnAscii62.Tag = "3D"
        Me.btnAscii62.UseVisualStyleBackColor = True
        Me.btnAscii61.AccessibleDescription = Nothing
        Me.btnAscii61.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii61, "btnAscii61")
        Me.btnAscii61.BackgroundImage = Nothing
        Me.btnAscii61.Name = "btnAscii61"
        Me.btnAscii61.TabStop = False
        Me.btnAscii61.Tag = "3C"
        Me.btnAscii61.UseVisualStyleBackColor = True
        Me.btnAscii60.AccessibleDescription = Nothing
        Me.btnAscii60.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii60, "btnAscii60")
        Me.btnAscii60.BackgroundImage = Nothing
        Me.btnAscii60.Name = "btnAscii60"
        Me.btnAscii60.TabStop = False
        Me.btnAscii60.Tag = "3B"
        Me.btnAscii60.UseVisualStyleBackColor = True
        Me.btnAscii59.AccessibleDescription = Nothing
        Me.btnAscii59.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii59, "btnAscii59")
        Me.btnAscii59.BackgroundImage = Nothing
        Me.btnAscii59.Name = "btnAscii59"
        Me.btnAscii59.TabStop = False
        Me.btnAscii59.Tag = "3A"
        Me.btnAscii59.UseVisualStyleBackColor = True
        Me.btnAscii58.AccessibleDescription = Nothing
        Me.btnAscii58.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii58, "btnAscii58")
        Me.btnAscii58.BackgroundImage = Nothing
        Me.btnAscii58.Name = "btnAscii58"
        Me.btnAscii58.TabStop = False
        Me.btnAscii58.Tag = "39"
        Me.btnAscii58.UseVisualStyleBackColor = True
        Me.btnAscii57.AccessibleDescription = Nothing
        Me.btnAscii57.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii57, "btnAscii57")
        Me.btnAscii57.BackgroundImage = Nothing
        Me.btnAscii57.Name = "btnAscii57"
        Me.btnAscii57.TabStop = False
        Me.btnAscii57.Tag = "38"
        Me.btnAscii57.UseVisualStyleBackColor = True
        Me.btnAscii56.AccessibleDescription = Nothing
        Me.btnAscii56.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii56, "btnAscii56")
        Me.btnAscii56.BackgroundImage = Nothing
        Me.btnAscii56.Name = "btnAscii56"
        Me.btnAscii56.TabStop = False
        Me.btnAscii56.Tag = "37"
        Me.btnAscii56.UseVisualStyleBackColor = True
        Me.btnAscii55.AccessibleDescription = Nothing
        Me.btnAscii55.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii55, "btnAscii55")
        Me.btnAscii55.BackgroundImage = Nothing
        Me.btnAscii55.Name = "btnAscii55"
        Me.btnAscii55.TabStop = False
        Me.btnAscii55.Tag = "36"
        Me.btnAscii55.UseVisualStyleBackColor = True
        Me.btnAscii54.AccessibleDescription = Nothing
        Me.btnAscii54.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii54, "btnAscii54")
        Me.btnAscii54.BackgroundImage = Nothing
        Me.btnAscii54.Name = "btnAscii54"
        Me.btnAscii54.TabStop = False
        Me.btnAscii54.Tag = "35"
        Me.btnAscii54.UseVisualStyleBackColor = True
        Me.btnAscii53.AccessibleDescription = Nothing
        Me.btnAscii53.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii53, "btnAscii53")
        Me.btnAscii53.BackgroundImage = Nothing
        Me.btnAscii53.Name = "btnAscii53"
        Me.btnAscii53.TabStop = False
        Me.btnAscii53.Tag = "34"
        Me.btnAscii53.UseVisualStyleBackColor = True
        Me.btnAscii52.AccessibleDescription = Nothing
        Me.btnAscii52.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii52, "btnAscii52")
        Me.btnAscii52.BackgroundImage = Nothing
        Me.btnAscii52.Name = "btnAscii52"
        Me.btnAscii52.TabStop = False
        Me.btnAscii52.Tag = "33"
        Me.btnAscii52.UseVisualStyleBackColor = True
        Me.btnAscii51.AccessibleDescription = Nothing
        Me.btnAscii51.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii51, "btnAscii51")
        Me.btnAscii51.BackgroundImage = Nothing
        Me.btnAscii51.Name = "btnAscii51"
        Me.btnAscii51.TabStop = False
        Me.btnAscii51.Tag = "32"
        Me.btnAscii51.UseVisualStyleBackColor = True
        Me.btnAscii50.AccessibleDescription = Nothing
        Me.btnAscii50.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii50, "btnAscii50")
        Me.btnAscii50.BackgroundImage = Nothing
        Me.btnAscii50.Name = "btnAscii50"
        Me.btnAscii50.TabStop = False
        Me.btnAscii50.Tag = "31"
        Me.btnAscii50.UseVisualStyleBackColor = True
        Me.btnAscii49.AccessibleDescription = Nothing
        Me.btnAscii49.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii49, "btnAscii49")
        Me.btnAscii49.BackgroundImage = Nothing
        Me.btnAscii49.Name = "btnAscii49"
        Me.btnAscii49.TabStop = False
        Me.btnAscii49.Tag = "30"
        Me.btnAscii49.UseVisualStyleBackColor = True
        Me.btnAscii48.AccessibleDescription = Nothing
        Me.btnAscii48.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii48, "btnAscii48")
        Me.btnAscii48.BackgroundImage = Nothing
        Me.btnAscii48.Name = "btnAscii48"
        Me.btnAscii48.TabStop = False
        Me.btnAscii48.Tag = "2F"
        Me.btnAscii48.UseVisualStyleBackColor = True
        Me.btnAscii47.AccessibleDescription = Nothing
        Me.btnAscii47.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii47, "btnAscii47")
        Me.btnAscii47.BackgroundImage = Nothing
        Me.btnAscii47.Name = "btnAscii47"
        Me.btnAscii47.TabStop = False
        Me.btnAscii47.Tag = "2E"
        Me.btnAscii47.UseVisualStyleBackColor = True
        Me.btnAscii46.AccessibleDescription = Nothing
        Me.btnAscii46.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii46, "btnAscii46")
        Me.btnAscii46.BackgroundImage = Nothing
        Me.btnAscii46.Name = "btnAscii46"
        Me.btnAscii46.TabStop = False
        Me.btnAscii46.Tag = "2D"
        Me.btnAscii46.UseVisualStyleBackColor = True
        Me.btnAscii45.AccessibleDescription = Nothing
        Me.btnAscii45.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii45, "btnAscii45")
        Me.btnAscii45.BackgroundImage = Nothing
        Me.btnAscii45.Name = "btnAscii45"
        Me.btnAscii45.TabStop = False
        Me.btnAscii45.Tag = "2C"
        Me.btnAscii45.UseVisualStyleBackColor = True
        Me.btnAscii44.AccessibleDescription = Nothing
        Me.btnAscii44.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii44, "btnAscii44")
        Me.btnAscii44.BackgroundImage = Nothing
        Me.btnAscii44.Name = "btnAscii44"
        Me.btnAscii44.TabStop = False
        Me.btnAscii44.Tag = "2B"
        Me.btnAscii44.UseVisualStyleBackColor = True
        Me.btnAscii43.AccessibleDescription = Nothing
        Me.btnAscii43.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii43, "btnAscii43")
        Me.btnAscii43.BackgroundImage = Nothing
        Me.btnAscii43.Name = "btnAscii43"
        Me.btnAscii43.TabStop = False
        Me.btnAscii43.Tag = "2A"
        Me.btnAscii43.UseVisualStyleBackColor = True
        Me.btnAscii42.AccessibleDescription = Nothing
        Me.btnAscii42.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii42, "btnAscii42")
        Me.btnAscii42.BackgroundImage = Nothing
        Me.btnAscii42.Name = "btnAscii42"
        Me.btnAscii42.TabStop = False
        Me.btnAscii42.Tag = "29"
        Me.btnAscii42.UseVisualStyleBackColor = True
        Me.btnAscii41.AccessibleDescription = Nothing
        Me.btnAscii41.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii41, "btnAscii41")
        Me.btnAscii41.BackgroundImage = Nothing
        Me.btnAscii41.Name = "btnAscii41"
        Me.btnAscii41.TabStop = False
        Me.btnAscii41.Tag = "28"
        Me.btnAscii41.UseVisualStyleBackColor = True
        Me.btnAscii40.AccessibleDescription = Nothing
        Me.btnAscii40.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii40, "btnAscii40")
        Me.btnAscii40.BackgroundImage = Nothing
        Me.btnAscii40.Name = "btnAscii40"
        Me.btnAscii40.TabStop = False
        Me.btnAscii40.Tag = "27"
        Me.btnAscii40.UseVisualStyleBackColor = True
        Me.btnAscii39.AccessibleDescription = Nothing
        Me.btnAscii39.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii39, "btnAscii39")
        Me.btnAscii39.BackgroundImage = Nothing
        Me.btnAscii39.Name = "btnAscii39"
        Me.btnAscii39.TabStop = False
        Me.btnAscii39.Tag = "26"
        Me.btnAscii39.UseVisualStyleBackColor = True
        Me.btnAscii38.AccessibleDescription = Nothing
        Me.btnAscii38.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii38, "btnAscii38")
        Me.btnAscii38.BackgroundImage = Nothing
        Me.btnAscii38.Name = "btnAscii38"
        Me.btnAscii38.TabStop = False
        Me.btnAscii38.Tag = "25"
        Me.btnAscii38.UseVisualStyleBackColor = True
        Me.btnAscii37.AccessibleDescription = Nothing
        Me.btnAscii37.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii37, "btnAscii37")
        Me.btnAscii37.BackgroundImage = Nothing
        Me.btnAscii37.Name = "btnAscii37"
        Me.btnAscii37.TabStop = False
        Me.btnAscii37.Tag = "24"
        Me.btnAscii37.UseVisualStyleBackColor = True
        Me.btnAscii36.AccessibleDescription = Nothing
        Me.btnAscii36.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii36, "btnAscii36")
        Me.btnAscii36.BackgroundImage = Nothing
        Me.btnAscii36.Name = "btnAscii36"
        Me.btnAscii36.TabStop = False
        Me.btnAscii36.Tag = "23"
        Me.btnAscii36.UseVisualStyleBackColor = True
        Me.btnAscii35.AccessibleDescription = Nothing
        Me.btnAscii35.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii35, "btnAscii35")
        Me.btnAscii35.BackgroundImage = Nothing
        Me.btnAscii35.Name = "btnAscii35"
        Me.btnAscii35.TabStop = False
        Me.btnAscii35.Tag = "22"
        Me.btnAscii35.UseVisualStyleBackColor = True
        Me.btnAscii34.AccessibleDescription = Nothing
        Me.btnAscii34.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii34, "btnAscii34")
        Me.btnAscii34.BackgroundImage = Nothing
        Me.btnAscii34.Name = "btnAscii34"
        Me.btnAscii34.TabStop = False
        Me.btnAscii34.Tag = "21"
        Me.btnAscii34.UseVisualStyleBackColor = True
        Me.btnAscii33.AccessibleDescription = Nothing
        Me.btnAscii33.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii33, "btnAscii33")
        Me.btnAscii33.BackgroundImage = Nothing
        Me.btnAscii33.Name = "btnAscii33"
        Me.btnAscii33.TabStop = False
        Me.btnAscii33.Tag = "20"
        Me.btnAscii33.UseVisualStyleBackColor = True
        Me.btnAscii32.AccessibleDescription = Nothing
        Me.btnAscii32.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii32, "btnAscii32")
        Me.btnAscii32.BackgroundImage = Nothing
        Me.btnAscii32.Name = "btnAscii32"
        Me.btnAscii32.TabStop = False
        Me.btnAscii32.Tag = "1F"
        Me.btnAscii32.UseVisualStyleBackColor = True
        Me.btnAscii31.AccessibleDescription = Nothing
        Me.btnAscii31.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii31, "btnAscii31")
        Me.btnAscii31.BackgroundImage = Nothing
        Me.btnAscii31.Name = "btnAscii31"
        Me.btnAscii31.TabStop = False
        Me.btnAscii31.Tag = "1E"
        Me.btnAscii31.UseVisualStyleBackColor = True
        Me.btnAscii30.AccessibleDescription = Nothing
        Me.btnAscii30.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii30, "btnAscii30")
        Me.btnAscii30.BackgroundImage = Nothing
        Me.btnAscii30.Name = "btnAscii30"
        Me.btnAscii30.TabStop = False
        Me.btnAscii30.Tag = "1D"
        Me.btnAscii30.UseVisualStyleBackColor = True
        Me.btnAscii29.AccessibleDescription = Nothing
        Me.btnAscii29.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii29, "btnAscii29")
        Me.btnAscii29.BackgroundImage = Nothing
        Me.btnAscii29.Name = "btnAscii29"
        Me.btnAscii29.TabStop = False
        Me.btnAscii29.Tag = "1C"
        Me.btnAscii29.UseVisualStyleBackColor = True
        Me.btnAscii28.AccessibleDescription = Nothing
        Me.btnAscii28.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii28, "btnAscii28")
        Me.btnAscii28.BackgroundImage = Nothing
        Me.btnAscii28.Name = "btnAscii28"
        Me.btnAscii28.TabStop = False
        Me.btnAscii28.Tag = "1B"
        Me.btnAscii28.UseVisualStyleBackColor = True
        Me.btnAscii27.AccessibleDescription = Nothing
        Me.btnAscii27.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii27, "btnAscii27")
        Me.btnAscii27.BackgroundImage = Nothing
        Me.btnAscii27.Name = "btnAscii27"
        Me.btnAscii27.TabStop = False
        Me.btnAscii27.Tag = "1A"
        Me.btnAscii27.UseVisualStyleBackColor = True
        Me.btnAscii26.AccessibleDescription = Nothing
        Me.btnAscii26.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii26, "btnAscii26")
        Me.btnAscii26.BackgroundImage = Nothing
        Me.btnAscii26.Name = "btnAscii26"
        Me.btnAscii26.TabStop = False
        Me.btnAscii26.Tag = "19"
        Me.btnAscii26.UseVisualStyleBackColor = True
        Me.btnAscii25.AccessibleDescription = Nothing
        Me.btnAscii25.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii25, "btnAscii25")
        Me.btnAscii25.BackgroundImage = Nothing
        Me.btnAscii25.Name = "btnAscii25"
        Me.btnAscii25.TabStop = False
        Me.btnAscii25.Tag = "18"
        Me.btnAscii25.UseVisualStyleBackColor = True
        Me.btnAscii24.AccessibleDescription = Nothing
        Me.btnAscii24.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii24, "btnAscii24")
        Me.btnAscii24.BackgroundImage = Nothing
        Me.btnAscii24.Name = "btnAscii24"
        Me.btnAscii24.TabStop = False
        Me.btnAscii24.Tag = "17"
        Me.btnAscii24.UseVisualStyleBackColor = True
        Me.btnAscii23.AccessibleDescription = Nothing
        Me.btnAscii23.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii23, "btnAscii23")
        Me.btnAscii23.BackgroundImage = Nothing
        Me.btnAscii23.Name = "btnAscii23"
        Me.btnAscii23.TabStop = False
        Me.btnAscii23.Tag = "16"
        Me.btnAscii23.UseVisualStyleBackColor = True
        Me.btnAscii22.AccessibleDescription = Nothing
        Me.btnAscii22.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii22, "btnAscii22")
        Me.btnAscii22.BackgroundImage = Nothing
        Me.btnAscii22.Name = "btnAscii22"
        Me.btnAscii22.TabStop = False
        Me.btnAscii22.Tag = "15"
        Me.btnAscii22.UseVisualStyleBackColor = True
        Me.btnAscii21.AccessibleDescription = Nothing
        Me.btnAscii21.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii21, "btnAscii21")
        Me.btnAscii21.BackgroundImage = Nothing
        Me.btnAscii21.Name = "btnAscii21"
        Me.btnAscii21.TabStop = False
        Me.btnAscii21.Tag = "14"
        Me.btnAscii21.UseVisualStyleBackColor = True
        Me.btnAscii20.AccessibleDescription = Nothing
        Me.btnAscii20.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii20, "btnAscii20")
        Me.btnAscii20.BackgroundImage = Nothing
        Me.btnAscii20.Name = "btnAscii20"
        Me.btnAscii20.TabStop = False
        Me.btnAscii20.Tag = "13"
        Me.btnAscii20.UseVisualStyleBackColor = True
        Me.btnAscii19.AccessibleDescription = Nothing
        Me.btnAscii19.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii19, "btnAscii19")
        Me.btnAscii19.BackgroundImage = Nothing
        Me.btnAscii19.Name = "btnAscii19"
        Me.btnAscii19.TabStop = False
        Me.btnAscii19.Tag = "12"
        Me.btnAscii19.UseVisualStyleBackColor = True
        Me.btnAscii18.AccessibleDescription = Nothing
        Me.btnAscii18.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii18, "btnAscii18")
        Me.btnAscii18.BackgroundImage = Nothing
        Me.btnAscii18.Name = "btnAscii18"
        Me.btnAscii18.TabStop = False
        Me.btnAscii18.Tag = "11"
        Me.btnAscii18.UseVisualStyleBackColor = True
        Me.btnAscii17.AccessibleDescription = Nothing
        Me.btnAscii17.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii17, "btnAscii17")
        Me.btnAscii17.BackgroundImage = Nothing
        Me.btnAscii17.Name = "btnAscii17"
        Me.btnAscii17.TabStop = False
        Me.btnAscii17.Tag = "10"
        Me.btnAscii17.UseVisualStyleBackColor = True
        Me.btnAscii16.AccessibleDescription = Nothing
        Me.btnAscii16.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii16, "btnAscii16")
        Me.btnAscii16.BackgroundImage = Nothing
        Me.btnAscii16.Name = "btnAscii16"
        Me.btnAscii16.TabStop = False
        Me.btnAscii16.Tag = "0F"
        Me.btnAscii16.UseVisualStyleBackColor = True
        Me.btnAscii15.AccessibleDescription = Nothing
        Me.btnAscii15.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii15, "btnAscii15")
        Me.btnAscii15.BackgroundImage = Nothing
        Me.btnAscii15.Name = "btnAscii15"
        Me.btnAscii15.TabStop = False
        Me.btnAscii15.Tag = "0E"
        Me.btnAscii15.UseVisualStyleBackColor = True
        Me.btnAscii14.AccessibleDescription = Nothing
        Me.btnAscii14.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii14, "btnAscii14")
        Me.btnAscii14.BackgroundImage = Nothing
        Me.btnAscii14.Name = "btnAscii14"
        Me.btnAscii14.TabStop = False
        Me.btnAscii14.Tag = "0D"
        Me.btnAscii14.UseVisualStyleBackColor = True
        Me.btnAscii13.AccessibleDescription = Nothing
        Me.btnAscii13.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii13, "btnAscii13")
        Me.btnAscii13.BackgroundImage = Nothing
        Me.btnAscii13.Name = "btnAscii13"
        Me.btnAscii13.TabStop = False
        Me.btnAscii13.Tag = "0C"
        Me.btnAscii13.UseVisualStyleBackColor = True
        Me.btnAscii12.AccessibleDescription = Nothing
        Me.btnAscii12.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii12, "btnAscii12")
        Me.btnAscii12.BackgroundImage = Nothing
        Me.btnAscii12.Name = "btnAscii12"
        Me.btnAscii12.TabStop = False
        Me.btnAscii12.Tag = "0B"
        Me.btnAscii12.UseVisualStyleBackColor = True
        Me.btnAscii11.AccessibleDescription = Nothing
        Me.btnAscii11.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii11, "btnAscii11")
        Me.btnAscii11.BackgroundImage = Nothing
        Me.btnAscii11.Name = "btnAscii11"
        Me.btnAscii11.TabStop = False
        Me.btnAscii11.Tag = "0A"
        Me.btnAscii11.UseVisualStyleBackColor = True
        Me.btnAscii10.AccessibleDescription = Nothing
        Me.btnAscii10.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii10, "btnAscii10")
        Me.btnAscii10.BackgroundImage = Nothing
        Me.btnAscii10.Name = "btnAscii10"
        Me.btnAscii10.TabStop = False
        Me.btnAscii10.Tag = "09"
        Me.btnAscii10.UseVisualStyleBackColor = True
        Me.btnAscii9.AccessibleDescription = Nothing
        Me.btnAscii9.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii9, "btnAscii9")
        Me.btnAscii9.BackgroundImage = Nothing
        Me.btnAscii9.Name = "btnAscii9"
        Me.btnAscii9.TabStop = False
        Me.btnAscii9.Tag = "08"
        Me.btnAscii9.UseVisualStyleBackColor = True
        Me.btnAscii8.AccessibleDescription = Nothing
        Me.btnAscii8.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii8, "btnAscii8")
        Me.btnAscii8.BackgroundImage = Nothing
        Me.btnAscii8.Name = "btnAscii8"
        Me.btnAscii8.TabStop = False
        Me.btnAscii8.Tag = "07"
        Me.btnAscii8.UseVisualStyleBackColor = True
        Me.btnAscii7.AccessibleDescription = Nothing
        Me.btnAscii7.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii7, "btnAscii7")
        Me.btnAscii7.BackgroundImage = Nothing
        Me.btnAscii7.Name = "btnAscii7"
        Me.btnAscii7.TabStop = False
        Me.btnAscii7.Tag = "06"
        Me.btnAscii7.UseVisualStyleBackColor = True
        Me.btnAscii6.AccessibleDescription = Nothing
        Me.btnAscii6.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii6, "btnAscii6")
        Me.btnAscii6.BackgroundImage = Nothing
        Me.btnAscii6.Name = "btnAscii6"
        Me.btnAscii6.TabStop = False
        Me.btnAscii6.Tag = "05"
        Me.btnAscii6.UseVisualStyleBackColor = True
        Me.btnAscii5.AccessibleDescription = Nothing
        Me.btnAscii5.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii5, "btnAscii5")
        Me.btnAscii5.BackgroundImage = Nothing
        Me.btnAscii5.Name = "btnAscii5"
        Me.btnAscii5.TabStop = False
        Me.btnAscii5.Tag = "04"
        Me.btnAscii5.UseVisualStyleBackColor = True
        Me.btnAscii4.AccessibleDescription = Nothing
        Me.btnAscii4.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii4, "btnAscii4")
        Me.btnAscii4.BackgroundImage = Nothing
        Me.btnAscii4.Name = "btnAscii4"
        Me.btnAscii4.TabStop = False
        Me.btnAscii4.Tag = "03"
        Me.btnAscii4.UseVisualStyleBackColor = True
        Me.btnAscii3.AccessibleDescription = Nothing
        Me.btnAscii3.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii3, "btnAscii3")
        Me.btnAscii3.BackgroundImage = Nothing
        Me.btnAscii3.Name = "btnAscii3"
        Me.btnAscii3.TabStop = False
        Me.btnAscii3.Tag = "02"
        Me.btnAscii3.UseVisualStyleBackColor = True
        Me.btnAscii2.AccessibleDescription = Nothing
        Me.btnAscii2.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii2, "btnAscii2")
        Me.btnAscii2.BackgroundImage = Nothing
        Me.btnAscii2.Name = "btnAscii2"
        Me.btnAscii2.TabStop = False
        Me.btnAscii2.Tag = "01"
        Me.btnAscii2.UseVisualStyleBackColor = True
        Me.btnAscii1.AccessibleDescription = Nothing
        Me.btnAscii1.AccessibleName = Nothing
        resources.ApplyResources(Me.btnAscii1, "btnAscii1")
        Me.btnAscii1.BackgroundImage = Nothing
        Me.btnAscii1.Name = "btnAscii1"
        Me.btnAscii1.TabStop = False
        Me.btnAscii1.Tag = "00"
        Me.btnAscii1.UseVisualStyleBackColor = True
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Name = "Label7"
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.grdPJ)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.cmbMask)
        Me.Controls.Add(Me.grpMask)
        Me.Controls.Add(Me.pnlPJLink)
        Me.Controls.Add(Me.btnInsert)
        Me.Controls.Add(Me.cmbJudeg)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.grpData)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txMemo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlAscii)
        Me.Controls.Add(Me.grpKeyboard)
        Me.Controls.Add(Me.lblRecvNo)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCmdRecv"
        Me.ShowInTaskbar = False
        Me.grpData.ResumeLayout(False)
        Me.grpData.PerformLayout()
        CType(Me.cmbSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPJ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPJLink.ResumeLayout(False)
        Me.grpMask.ResumeLayout(False)
        Me.grpMask.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.grpKeyboard.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.pnlAscii.ResumeLayout(False)
        Me.pnlAscii.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
