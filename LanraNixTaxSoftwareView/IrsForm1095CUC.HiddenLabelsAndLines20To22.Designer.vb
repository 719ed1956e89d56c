Partial Class IrsForm1095CUC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        'HIDDEN TAXPAYER INFO DETAIL
        Me.lblL30_Suffix.Visible = False
        Me.lblL30_LastName.AutoSize = True
        Me.lblL30_LastName.Location = New System.Drawing.Point(751, 333)
        Me.lblL30_LastName.Name = "lblL30_LastName"
        Me.lblL30_LastName.Size = New System.Drawing.Size(0, 13)
        Me.lblL30_LastName.TabIndex = 1947
        Me.lblL30_LastName.Visible = False
        Me.lblL30_MI.AutoSize = True
        Me.lblL30_MI.Location = New System.Drawing.Point(723, 333)
        Me.lblL30_MI.Name = "lblL30_MI"
        Me.lblL30_MI.Size = New System.Drawing.Size(0, 13)
        Me.lblL30_MI.TabIndex = 1946
        Me.lblL30_MI.Visible = False
        Me.lblL30_FirstName.AutoSize = True
        Me.lblL30_FirstName.Location = New System.Drawing.Point(691, 333)
        Me.lblL30_FirstName.Name = "lblL30_FirstName"
        Me.lblL30_FirstName.Size = New System.Drawing.Size(0, 13)
        Me.lblL30_FirstName.TabIndex = 1945
        Me.lblL30_FirstName.Visible = False
        Me.lblL29_Suffix.AutoSize = True
        Me.lblL29_Suffix.Location = New System.Drawing.Point(650, 333)
        Me.lblL29_Suffix.Name = "lblL29_Suffix"
        Me.lblL29_Suffix.Size = New System.Drawing.Size(0, 13)
        Me.lblL29_Suffix.TabIndex = 1944
        Me.lblL29_Suffix.Visible = False
        Me.lblL29_LastName.AutoSize = True
        Me.lblL29_LastName.Location = New System.Drawing.Point(618, 333)
        Me.lblL29_LastName.Name = "lblL29_LastName"
        Me.lblL29_LastName.Size = New System.Drawing.Size(0, 13)
        Me.lblL29_LastName.TabIndex = 1943
        Me.lblL29_LastName.Visible = False
        Me.lblL29_MI.AutoSize = True
        Me.lblL29_MI.Location = New System.Drawing.Point(591, 333)
        Me.lblL29_MI.Name = "lblL29_MI"
        Me.lblL29_MI.Size = New System.Drawing.Size(0, 13)
        Me.lblL29_MI.TabIndex = 1942
        Me.lblL29_MI.Visible = False
        Me.lblL29_FirstName.AutoSize = True
        Me.lblL29_FirstName.Location = New System.Drawing.Point(559, 333)
        Me.lblL29_FirstName.Name = "lblL29_FirstName"
        Me.lblL29_FirstName.Size = New System.Drawing.Size(0, 13)
        Me.lblL29_FirstName.TabIndex = 1941
        Me.lblL29_FirstName.Visible = False
        Me.lblL28_Suffix.AutoSize = True
        Me.lblL28_Suffix.Location = New System.Drawing.Point(521, 372)
        Me.lblL28_Suffix.Name = "lblL28_Suffix"
        Me.lblL28_Suffix.Size = New System.Drawing.Size(0, 13)
        Me.lblL28_Suffix.TabIndex = 1940
        Me.lblL28_Suffix.Visible = False
        Me.lblL28_LastName.AutoSize = True
        Me.lblL28_LastName.Location = New System.Drawing.Point(489, 372)
        Me.lblL28_LastName.Name = "lblL28_LastName"
        Me.lblL28_LastName.Size = New System.Drawing.Size(0, 13)
        Me.lblL28_LastName.TabIndex = 1939
        Me.lblL28_LastName.Visible = False
        Me.lblL28_MI.AutoSize = True
        Me.lblL28_MI.Location = New System.Drawing.Point(462, 372)
        Me.lblL28_MI.Name = "lblL28_MI"
        Me.lblL28_MI.Size = New System.Drawing.Size(0, 13)
        Me.lblL28_MI.TabIndex = 1938
        Me.lblL28_MI.Visible = False
        Me.lblL28_FirstName.AutoSize = True
        Me.lblL28_FirstName.Location = New System.Drawing.Point(430, 372)
        Me.lblL28_FirstName.Name = "lblL28_FirstName"
        Me.lblL28_FirstName.Size = New System.Drawing.Size(0, 13)
        Me.lblL28_FirstName.TabIndex = 1937
        Me.lblL28_FirstName.Visible = False
        Me.lblL27_Suffix.AutoSize = True
        Me.lblL27_Suffix.Location = New System.Drawing.Point(389, 372)
        Me.lblL27_Suffix.Name = "lblL27_Suffix"
        Me.lblL27_Suffix.Size = New System.Drawing.Size(0, 13)
        Me.lblL27_Suffix.TabIndex = 1936
        Me.lblL27_Suffix.Visible = False
        Me.lblL27_LastName.AutoSize = True
        Me.lblL27_LastName.Location = New System.Drawing.Point(357, 372)
        Me.lblL27_LastName.Name = "lblL27_LastName"
        Me.lblL27_LastName.Size = New System.Drawing.Size(0, 13)
        Me.lblL27_LastName.TabIndex = 1935
        Me.lblL27_LastName.Visible = False
        Me.lblL27_MI.AutoSize = True
        Me.lblL27_MI.Location = New System.Drawing.Point(330, 372)
        Me.lblL27_MI.Name = "lblL27_MI"
        Me.lblL27_MI.Size = New System.Drawing.Size(0, 13)
        Me.lblL27_MI.TabIndex = 1934
        Me.lblL27_MI.Visible = False
        Me.lblL27_FirstName.AutoSize = True
        Me.lblL27_FirstName.Location = New System.Drawing.Point(298, 372)
        Me.lblL27_FirstName.Name = "lblL27_FirstName"
        Me.lblL27_FirstName.Size = New System.Drawing.Size(0, 13)
        Me.lblL27_FirstName.TabIndex = 1933
        Me.lblL27_FirstName.Visible = False
        Me.lblL26_Suffix.AutoSize = True
        Me.lblL26_Suffix.Location = New System.Drawing.Point(521, 351)
        Me.lblL26_Suffix.Name = "lblL26_Suffix"
        Me.lblL26_Suffix.Size = New System.Drawing.Size(0, 13)
        Me.lblL26_Suffix.TabIndex = 1932
        Me.lblL26_Suffix.Visible = False
        Me.lblL26_LastName.AutoSize = True
        Me.lblL26_LastName.Location = New System.Drawing.Point(489, 351)
        Me.lblL26_LastName.Name = "lblL26_LastName"
        Me.lblL26_LastName.Size = New System.Drawing.Size(0, 13)
        Me.lblL26_LastName.TabIndex = 1931
        Me.lblL26_LastName.Visible = False
        Me.lblL26_MI.AutoSize = True
        Me.lblL26_MI.Location = New System.Drawing.Point(462, 351)
        Me.lblL26_MI.Name = "lblL26_MI"
        Me.lblL26_MI.Size = New System.Drawing.Size(0, 13)
        Me.lblL26_MI.TabIndex = 1930
        Me.lblL26_MI.Visible = False
        Me.lblL26_FirstName.AutoSize = True
        Me.lblL26_FirstName.Location = New System.Drawing.Point(430, 351)
        Me.lblL26_FirstName.Name = "lblL26_FirstName"
        Me.lblL26_FirstName.Size = New System.Drawing.Size(0, 13)
        Me.lblL26_FirstName.TabIndex = 1929
        Me.lblL26_FirstName.Visible = False
        Me.lblL25_Suffix.AutoSize = True
        Me.lblL25_Suffix.Location = New System.Drawing.Point(389, 351)
        Me.lblL25_Suffix.Name = "lblL25_Suffix"
        Me.lblL25_Suffix.Size = New System.Drawing.Size(0, 13)
        Me.lblL25_Suffix.TabIndex = 1928
        Me.lblL25_Suffix.Visible = False
        Me.lblL25_LastName.AutoSize = True
        Me.lblL25_LastName.Location = New System.Drawing.Point(357, 351)
        Me.lblL25_LastName.Name = "lblL25_LastName"
        Me.lblL25_LastName.Size = New System.Drawing.Size(0, 13)
        Me.lblL25_LastName.TabIndex = 1927
        Me.lblL25_LastName.Visible = False
        Me.lblL25_MI.AutoSize = True
        Me.lblL25_MI.Location = New System.Drawing.Point(330, 351)
        Me.lblL25_MI.Name = "lblL25_MI"
        Me.lblL25_MI.Size = New System.Drawing.Size(0, 13)
        Me.lblL25_MI.TabIndex = 1926
        Me.lblL25_MI.Visible = False
        Me.lblL25_FirstName.AutoSize = True
        Me.lblL25_FirstName.Location = New System.Drawing.Point(298, 351)
        Me.lblL25_FirstName.Name = "lblL25_FirstName"
        Me.lblL25_FirstName.Size = New System.Drawing.Size(0, 13)
        Me.lblL25_FirstName.TabIndex = 1925
        Me.lblL25_FirstName.Visible = False
        Me.lblL24_Suffix.AutoSize = True
        Me.lblL24_Suffix.Location = New System.Drawing.Point(520, 333)
        Me.lblL24_Suffix.Name = "lblL24_Suffix"
        Me.lblL24_Suffix.Size = New System.Drawing.Size(0, 13)
        Me.lblL24_Suffix.TabIndex = 1924
        Me.lblL24_Suffix.Visible = False
        Me.lblL24_LastName.AutoSize = True
        Me.lblL24_LastName.Location = New System.Drawing.Point(488, 333)
        Me.lblL24_LastName.Name = "lblL24_LastName"
        Me.lblL24_LastName.Size = New System.Drawing.Size(0, 13)
        Me.lblL24_LastName.TabIndex = 1923
        Me.lblL24_LastName.Visible = False
        Me.lblL24_MI.AutoSize = True
        Me.lblL24_MI.Location = New System.Drawing.Point(461, 333)
        Me.lblL24_MI.Name = "lblL24_MI"
        Me.lblL24_MI.Size = New System.Drawing.Size(0, 13)
        Me.lblL24_MI.TabIndex = 1922
        Me.lblL24_MI.Visible = False
        Me.lblL24_FirstName.AutoSize = True
        Me.lblL24_FirstName.Location = New System.Drawing.Point(429, 333)
        Me.lblL24_FirstName.Name = "lblL24_FirstName"
        Me.lblL24_FirstName.Size = New System.Drawing.Size(0, 13)
        Me.lblL24_FirstName.TabIndex = 1921
        Me.lblL24_FirstName.Visible = False
        Me.lblL23_Suffix.AutoSize = True
        Me.lblL23_Suffix.Location = New System.Drawing.Point(389, 333)
        Me.lblL23_Suffix.Name = "lblL23_Suffix"
        Me.lblL23_Suffix.Size = New System.Drawing.Size(0, 13)
        Me.lblL23_Suffix.TabIndex = 1920
        Me.lblL23_Suffix.Visible = False
        Me.lblL23_LastName.AutoSize = True
        Me.lblL23_LastName.Location = New System.Drawing.Point(357, 333)
        Me.lblL23_LastName.Name = "lblL23_LastName"
        Me.lblL23_LastName.Size = New System.Drawing.Size(0, 13)
        Me.lblL23_LastName.TabIndex = 1919
        Me.lblL23_LastName.Visible = False
        Me.lblL23_MI.AutoSize = True
        Me.lblL23_MI.Location = New System.Drawing.Point(330, 333)
        Me.lblL23_MI.Name = "lblL23_MI"
        Me.lblL23_MI.Size = New System.Drawing.Size(0, 13)
        Me.lblL23_MI.TabIndex = 1918
        Me.lblL23_MI.Visible = False
        Me.lblL23_FirstName.AutoSize = True
        Me.lblL23_FirstName.Location = New System.Drawing.Point(298, 333)
        Me.lblL23_FirstName.Name = "lblL23_FirstName"
        Me.lblL23_FirstName.Size = New System.Drawing.Size(0, 13)
        Me.lblL23_FirstName.TabIndex = 1917
        Me.lblL23_FirstName.Visible = False
        Me.lblL22_Suffix.AutoSize = True
        Me.lblL22_Suffix.Location = New System.Drawing.Point(249, 372)
        Me.lblL22_Suffix.Name = "lblL22_Suffix"
        Me.lblL22_Suffix.Size = New System.Drawing.Size(0, 13)
        Me.lblL22_Suffix.TabIndex = 1916
        Me.lblL22_Suffix.Visible = False
        Me.lblL22_LastName.AutoSize = True
        Me.lblL22_LastName.Location = New System.Drawing.Point(217, 372)
        Me.lblL22_LastName.Name = "lblL22_LastName"
        Me.lblL22_LastName.Size = New System.Drawing.Size(0, 13)
        Me.lblL22_LastName.TabIndex = 1915
        Me.lblL22_LastName.Visible = False
        Me.lblL22_MI.AutoSize = True
        Me.lblL22_MI.Location = New System.Drawing.Point(190, 372)
        Me.lblL22_MI.Name = "lblL22_MI"
        Me.lblL22_MI.Size = New System.Drawing.Size(0, 13)
        Me.lblL22_MI.TabIndex = 1914
        Me.lblL22_MI.Visible = False
        Me.lblL22_FirstName.AutoSize = True
        Me.lblL22_FirstName.Location = New System.Drawing.Point(158, 372)
        Me.lblL22_FirstName.Name = "lblL22_FirstName"
        Me.lblL22_FirstName.Size = New System.Drawing.Size(0, 13)
        Me.lblL22_FirstName.TabIndex = 1913
        Me.lblL22_FirstName.Visible = False
        Me.lblL21_Suffix.AutoSize = True
        Me.lblL21_Suffix.Location = New System.Drawing.Point(117, 372)
        Me.lblL21_Suffix.Name = "lblL21_Suffix"
        Me.lblL21_Suffix.Size = New System.Drawing.Size(0, 13)
        Me.lblL21_Suffix.TabIndex = 1912
        Me.lblL21_Suffix.Visible = False
        Me.lblL21_LastName.AutoSize = True
        Me.lblL21_LastName.Location = New System.Drawing.Point(85, 372)
        Me.lblL21_LastName.Name = "lblL21_LastName"
        Me.lblL21_LastName.Size = New System.Drawing.Size(0, 13)
        Me.lblL21_LastName.TabIndex = 1911
        Me.lblL21_LastName.Visible = False
        Me.lblL21_MI.AutoSize = True
        Me.lblL21_MI.Location = New System.Drawing.Point(58, 372)
        Me.lblL21_MI.Name = "lblL21_MI"
        Me.lblL21_MI.Size = New System.Drawing.Size(0, 13)
        Me.lblL21_MI.TabIndex = 1910
        Me.lblL21_MI.Visible = False
        Me.lblL21_FirstName.AutoSize = True
        Me.lblL21_FirstName.Location = New System.Drawing.Point(26, 372)
        Me.lblL21_FirstName.Name = "lblL21_FirstName"
        Me.lblL21_FirstName.Size = New System.Drawing.Size(0, 13)
        Me.lblL21_FirstName.TabIndex = 1909
        Me.lblL21_FirstName.Visible = False
        Me.lblL20_Suffix.AutoSize = True
        Me.lblL20_Suffix.Location = New System.Drawing.Point(249, 351)
        Me.lblL20_Suffix.Name = "lblL20_Suffix"
        Me.lblL20_Suffix.Size = New System.Drawing.Size(0, 13)
        Me.lblL20_Suffix.TabIndex = 1908
        Me.lblL20_Suffix.Visible = False
        Me.lblL20_LastName.AutoSize = True
        Me.lblL20_LastName.Location = New System.Drawing.Point(217, 351)
        Me.lblL20_LastName.Name = "lblL20_LastName"
        Me.lblL20_LastName.Size = New System.Drawing.Size(0, 13)
        Me.lblL20_LastName.TabIndex = 1907
        Me.lblL20_LastName.Visible = False
        Me.lblL20_MI.AutoSize = True
        Me.lblL20_MI.Location = New System.Drawing.Point(190, 351)
        Me.lblL20_MI.Name = "lblL20_MI"
        Me.lblL20_MI.Size = New System.Drawing.Size(0, 13)
        Me.lblL20_MI.TabIndex = 1906
        Me.lblL20_MI.Visible = False
        Me.lblL20_FirstName.AutoSize = True
        Me.lblL20_FirstName.Location = New System.Drawing.Point(158, 351)
        Me.lblL20_FirstName.Name = "lblL20_FirstName"
        Me.lblL20_FirstName.Size = New System.Drawing.Size(0, 13)
        Me.lblL20_FirstName.TabIndex = 1905
        Me.lblL20_FirstName.Visible = False
        Me.lblL19_Suffix.AutoSize = True
        Me.lblL19_Suffix.Location = New System.Drawing.Point(117, 351)
        Me.lblL19_Suffix.Name = "lblL19_Suffix"
        Me.lblL19_Suffix.Size = New System.Drawing.Size(0, 13)
        Me.lblL19_Suffix.TabIndex = 1904
        Me.lblL19_Suffix.Visible = False
        Me.lblL19_LastName.AutoSize = True
        Me.lblL19_LastName.Location = New System.Drawing.Point(85, 351)
        Me.lblL19_LastName.Name = "lblL19_LastName"
        Me.lblL19_LastName.Size = New System.Drawing.Size(0, 13)
        Me.lblL19_LastName.TabIndex = 1903
        Me.lblL19_LastName.Visible = False
        Me.lblL19_MI.AutoSize = True
        Me.lblL19_MI.Location = New System.Drawing.Point(58, 351)
        Me.lblL19_MI.Name = "lblL19_MI"
        Me.lblL19_MI.Size = New System.Drawing.Size(0, 13)
        Me.lblL19_MI.TabIndex = 1902
        Me.lblL19_MI.Visible = False
        Me.lblL19_FirstName.AutoSize = True
        Me.lblL19_FirstName.Location = New System.Drawing.Point(26, 351)
        Me.lblL19_FirstName.Name = "lblL19_FirstName"
        Me.lblL19_FirstName.Size = New System.Drawing.Size(0, 13)
        Me.lblL19_FirstName.TabIndex = 1901
        Me.lblL19_FirstName.Visible = False
        Me.lblL18_Suffix.AutoSize = True
        Me.lblL18_Suffix.Location = New System.Drawing.Point(249, 333)
        Me.lblL18_Suffix.Name = "lblL18_Suffix"
        Me.lblL18_Suffix.Size = New System.Drawing.Size(0, 13)
        Me.lblL18_Suffix.TabIndex = 1900
        Me.lblL18_Suffix.Visible = False
        Me.lblL18_LastName.AutoSize = True
        Me.lblL18_LastName.Location = New System.Drawing.Point(217, 333)
        Me.lblL18_LastName.Name = "lblL18_LastName"
        Me.lblL18_LastName.Size = New System.Drawing.Size(0, 13)
        Me.lblL18_LastName.TabIndex = 1899
        Me.lblL18_LastName.Visible = False
        Me.lblL18_MI.AutoSize = True
        Me.lblL18_MI.Location = New System.Drawing.Point(190, 333)
        Me.lblL18_MI.Name = "lblL18_MI"
        Me.lblL18_MI.Size = New System.Drawing.Size(0, 13)
        Me.lblL18_MI.TabIndex = 1898
        Me.lblL18_MI.Visible = False
        Me.lblL18_FirstName.AutoSize = True
        Me.lblL18_FirstName.Location = New System.Drawing.Point(158, 333)
        Me.lblL18_FirstName.Name = "lblL18_FirstName"
        Me.lblL18_FirstName.Size = New System.Drawing.Size(0, 13)
        Me.lblL18_FirstName.TabIndex = 1897
        Me.lblL18_FirstName.Visible = False
        Me.lblL17_Suffix.AutoSize = True
        Me.lblL17_Suffix.Location = New System.Drawing.Point(117, 333)
        Me.lblL17_Suffix.Name = "lblL17_Suffix"
        Me.lblL17_Suffix.Size = New System.Drawing.Size(0, 13)
        Me.lblL17_Suffix.TabIndex = 1896
        Me.lblL17_Suffix.Visible = False
        Me.lblL17_LastName.AutoSize = True
        Me.lblL17_LastName.Location = New System.Drawing.Point(85, 333)
        Me.lblL17_LastName.Name = "lblL17_LastName"
        Me.lblL17_LastName.Size = New System.Drawing.Size(0, 13)
        Me.lblL17_LastName.TabIndex = 1895
        Me.lblL17_LastName.Visible = False
        Me.lblL17_MI.AutoSize = True
        Me.lblL17_MI.Location = New System.Drawing.Point(58, 333)
        Me.lblL17_MI.Name = "lblL17_MI"
        Me.lblL17_MI.Size = New System.Drawing.Size(0, 13)
        Me.lblL17_MI.TabIndex = 1894
        Me.lblL17_MI.Visible = False
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(432, 333)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(0, 13)
        Me.Label100.TabIndex = 1893
        Me.Label100.Visible = False
        Me.lblL17_FirstName.AutoSize = True
        Me.lblL17_FirstName.Location = New System.Drawing.Point(26, 333)
        Me.lblL17_FirstName.Name = "lblL17_FirstName"
        Me.lblL17_FirstName.Size = New System.Drawing.Size(0, 13)
        Me.lblL17_FirstName.TabIndex = 1892
        Me.lblL17_FirstName.Visible = False
        '
        'Panel190
        '
        Me.Panel190.BackColor = System.Drawing.Color.Transparent
        Me.Panel190.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel190.Controls.Add(Me.chkIs22Nov)
        Me.Panel190.Location = New System.Drawing.Point(673, 284)
        Me.Panel190.Name = "Panel190"
        Me.Panel190.Size = New System.Drawing.Size(33, 32)
        Me.Panel190.TabIndex = 135
        '
        'chkIs22Nov
        '
        Me.chkIs22Nov.AutoSize = True
        Me.chkIs22Nov.Enabled = False
        Me.chkIs22Nov.Location = New System.Drawing.Point(10, 9)
        Me.chkIs22Nov.Name = "chkIs22Nov"
        Me.chkIs22Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs22Nov.TabIndex = 483
        Me.chkIs22Nov.UseVisualStyleBackColor = True
        '
        'Panel191
        '
        Me.Panel191.BackColor = System.Drawing.Color.Transparent
        Me.Panel191.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel191.Controls.Add(Me.chkIs22Oct)
        Me.Panel191.Location = New System.Drawing.Point(642, 284)
        Me.Panel191.Name = "Panel191"
        Me.Panel191.Size = New System.Drawing.Size(33, 32)
        Me.Panel191.TabIndex = 134
        '
        'chkIs22Oct
        '
        Me.chkIs22Oct.AutoSize = True
        Me.chkIs22Oct.Enabled = False
        Me.chkIs22Oct.Location = New System.Drawing.Point(10, 9)
        Me.chkIs22Oct.Name = "chkIs22Oct"
        Me.chkIs22Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs22Oct.TabIndex = 483
        Me.chkIs22Oct.UseVisualStyleBackColor = True
        '
        'Panel192
        '
        Me.Panel192.BackColor = System.Drawing.Color.Transparent
        Me.Panel192.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel192.Controls.Add(Me.chkIs22Sep)
        Me.Panel192.Location = New System.Drawing.Point(611, 284)
        Me.Panel192.Name = "Panel192"
        Me.Panel192.Size = New System.Drawing.Size(33, 32)
        Me.Panel192.TabIndex = 133
        '
        'chkIs22Sep
        '
        Me.chkIs22Sep.AutoSize = True
        Me.chkIs22Sep.Enabled = False
        Me.chkIs22Sep.Location = New System.Drawing.Point(10, 9)
        Me.chkIs22Sep.Name = "chkIs22Sep"
        Me.chkIs22Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs22Sep.TabIndex = 483
        Me.chkIs22Sep.UseVisualStyleBackColor = True
        '
        'Panel193
        '
        Me.Panel193.BackColor = System.Drawing.Color.Transparent
        Me.Panel193.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel193.Controls.Add(Me.chkIs22Aug)
        Me.Panel193.Location = New System.Drawing.Point(580, 284)
        Me.Panel193.Name = "Panel193"
        Me.Panel193.Size = New System.Drawing.Size(33, 32)
        Me.Panel193.TabIndex = 132
        '
        'chkIs22Aug
        '
        Me.chkIs22Aug.AutoSize = True
        Me.chkIs22Aug.Enabled = False
        Me.chkIs22Aug.Location = New System.Drawing.Point(10, 9)
        Me.chkIs22Aug.Name = "chkIs22Aug"
        Me.chkIs22Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs22Aug.TabIndex = 483
        Me.chkIs22Aug.UseVisualStyleBackColor = True
        '
        'Panel194
        '
        Me.Panel194.BackColor = System.Drawing.Color.Transparent
        Me.Panel194.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel194.Controls.Add(Me.chkIs22Dec)
        Me.Panel194.Location = New System.Drawing.Point(704, 284)
        Me.Panel194.Name = "Panel194"
        Me.Panel194.Size = New System.Drawing.Size(33, 32)
        Me.Panel194.TabIndex = 136
        '
        'chkIs22Dec
        '
        Me.chkIs22Dec.AutoSize = True
        Me.chkIs22Dec.Enabled = False
        Me.chkIs22Dec.Location = New System.Drawing.Point(10, 9)
        Me.chkIs22Dec.Name = "chkIs22Dec"
        Me.chkIs22Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs22Dec.TabIndex = 483
        Me.chkIs22Dec.UseVisualStyleBackColor = True
        '
        'Panel195
        '
        Me.Panel195.BackColor = System.Drawing.Color.Transparent
        Me.Panel195.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel195.Controls.Add(Me.chkIs22July)
        Me.Panel195.Location = New System.Drawing.Point(549, 284)
        Me.Panel195.Name = "Panel195"
        Me.Panel195.Size = New System.Drawing.Size(33, 32)
        Me.Panel195.TabIndex = 131
        '
        'chkIs22July
        '
        Me.chkIs22July.AutoSize = True
        Me.chkIs22July.Enabled = False
        Me.chkIs22July.Location = New System.Drawing.Point(10, 9)
        Me.chkIs22July.Name = "chkIs22July"
        Me.chkIs22July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs22July.TabIndex = 483
        Me.chkIs22July.UseVisualStyleBackColor = True
        '
        'Panel196
        '
        Me.Panel196.BackColor = System.Drawing.Color.Transparent
        Me.Panel196.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel196.Controls.Add(Me.chkIs22May)
        Me.Panel196.Location = New System.Drawing.Point(487, 284)
        Me.Panel196.Name = "Panel196"
        Me.Panel196.Size = New System.Drawing.Size(33, 32)
        Me.Panel196.TabIndex = 129
        '
        'chkIs22May
        '
        Me.chkIs22May.AutoSize = True
        Me.chkIs22May.Enabled = False
        Me.chkIs22May.Location = New System.Drawing.Point(10, 9)
        Me.chkIs22May.Name = "chkIs22May"
        Me.chkIs22May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs22May.TabIndex = 483
        Me.chkIs22May.UseVisualStyleBackColor = True
        '
        'Panel197
        '
        Me.Panel197.BackColor = System.Drawing.Color.Transparent
        Me.Panel197.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel197.Controls.Add(Me.chkIs22April)
        Me.Panel197.Location = New System.Drawing.Point(456, 284)
        Me.Panel197.Name = "Panel197"
        Me.Panel197.Size = New System.Drawing.Size(33, 32)
        Me.Panel197.TabIndex = 128
        '
        'chkIs22April
        '
        Me.chkIs22April.AutoSize = True
        Me.chkIs22April.Enabled = False
        Me.chkIs22April.Location = New System.Drawing.Point(10, 9)
        Me.chkIs22April.Name = "chkIs22April"
        Me.chkIs22April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs22April.TabIndex = 483
        Me.chkIs22April.UseVisualStyleBackColor = True
        '
        'Panel198
        '
        Me.Panel198.BackColor = System.Drawing.Color.Transparent
        Me.Panel198.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel198.Controls.Add(Me.chkIs22Mar)
        Me.Panel198.Location = New System.Drawing.Point(425, 284)
        Me.Panel198.Name = "Panel198"
        Me.Panel198.Size = New System.Drawing.Size(33, 32)
        Me.Panel198.TabIndex = 127
        '
        'chkIs22Mar
        '
        Me.chkIs22Mar.AutoSize = True
        Me.chkIs22Mar.Enabled = False
        Me.chkIs22Mar.Location = New System.Drawing.Point(10, 9)
        Me.chkIs22Mar.Name = "chkIs22Mar"
        Me.chkIs22Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs22Mar.TabIndex = 483
        Me.chkIs22Mar.UseVisualStyleBackColor = True
        '
        'Panel199
        '
        Me.Panel199.BackColor = System.Drawing.Color.Transparent
        Me.Panel199.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel199.Controls.Add(Me.chkIs22Feb)
        Me.Panel199.Location = New System.Drawing.Point(394, 284)
        Me.Panel199.Name = "Panel199"
        Me.Panel199.Size = New System.Drawing.Size(33, 32)
        Me.Panel199.TabIndex = 126
        '
        'chkIs22Feb
        '
        Me.chkIs22Feb.AutoSize = True
        Me.chkIs22Feb.Enabled = False
        Me.chkIs22Feb.Location = New System.Drawing.Point(10, 9)
        Me.chkIs22Feb.Name = "chkIs22Feb"
        Me.chkIs22Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs22Feb.TabIndex = 483
        Me.chkIs22Feb.UseVisualStyleBackColor = True
        '
        'Panel200
        '
        Me.Panel200.BackColor = System.Drawing.Color.Transparent
        Me.Panel200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel200.Controls.Add(Me.chkIs22June)
        Me.Panel200.Location = New System.Drawing.Point(518, 284)
        Me.Panel200.Name = "Panel200"
        Me.Panel200.Size = New System.Drawing.Size(33, 32)
        Me.Panel200.TabIndex = 130
        '
        'chkIs22June
        '
        Me.chkIs22June.AutoSize = True
        Me.chkIs22June.Enabled = False
        Me.chkIs22June.Location = New System.Drawing.Point(10, 9)
        Me.chkIs22June.Name = "chkIs22June"
        Me.chkIs22June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs22June.TabIndex = 483
        Me.chkIs22June.UseVisualStyleBackColor = True
        '
        'Panel201
        '
        Me.Panel201.BackColor = System.Drawing.Color.Transparent
        Me.Panel201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel201.Controls.Add(Me.chkIs22Jan)
        Me.Panel201.Location = New System.Drawing.Point(363, 284)
        Me.Panel201.Name = "Panel201"
        Me.Panel201.Size = New System.Drawing.Size(33, 32)
        Me.Panel201.TabIndex = 125
        '
        'chkIs22Jan
        '
        Me.chkIs22Jan.AutoSize = True
        Me.chkIs22Jan.Enabled = False
        Me.chkIs22Jan.Location = New System.Drawing.Point(10, 9)
        Me.chkIs22Jan.Name = "chkIs22Jan"
        Me.chkIs22Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs22Jan.TabIndex = 483
        Me.chkIs22Jan.UseVisualStyleBackColor = True
        '
        'Panel202
        '
        Me.Panel202.BackColor = System.Drawing.Color.Transparent
        Me.Panel202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel202.Controls.Add(Me.chkIs22AllMonths)
        Me.Panel202.Location = New System.Drawing.Point(320, 284)
        Me.Panel202.Name = "Panel202"
        Me.Panel202.Size = New System.Drawing.Size(45, 32)
        Me.Panel202.TabIndex = 124
        '
        'chkIs22AllMonths
        '
        Me.chkIs22AllMonths.AutoSize = True
        Me.chkIs22AllMonths.Enabled = False
        Me.chkIs22AllMonths.Location = New System.Drawing.Point(17, 9)
        Me.chkIs22AllMonths.Name = "chkIs22AllMonths"
        Me.chkIs22AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs22AllMonths.TabIndex = 482
        Me.chkIs22AllMonths.UseVisualStyleBackColor = True
        '
        'Panel203
        '
        Me.Panel203.BackColor = System.Drawing.Color.Transparent
        Me.Panel203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel203.Controls.Add(Me.DtpL22_Dob)
        Me.Panel203.Location = New System.Drawing.Point(251, 284)
        Me.Panel203.Name = "Panel203"
        Me.Panel203.Size = New System.Drawing.Size(71, 32)
        Me.Panel203.TabIndex = 123
        '
        'DtpL22_Dob
        '
        Me.DtpL22_Dob.AcceptsReturn = True
        Me.DtpL22_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL22_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL22_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL22_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL22_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL22_Dob.Location = New System.Drawing.Point(3, 8)
        Me.DtpL22_Dob.MaxLength = 10
        Me.DtpL22_Dob.Name = "DtpL22_Dob"
        Me.DtpL22_Dob.ReadOnly = True
        Me.DtpL22_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL22_Dob.Size = New System.Drawing.Size(61, 14)
        Me.DtpL22_Dob.TabIndex = 1
        Me.DtpL22_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel204
        '
        Me.Panel204.BackColor = System.Drawing.Color.Transparent
        Me.Panel204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel204.Controls.Add(Me.txtL22_TIN)
        Me.Panel204.Location = New System.Drawing.Point(182, 284)
        Me.Panel204.Name = "Panel204"
        Me.Panel204.Size = New System.Drawing.Size(71, 32)
        Me.Panel204.TabIndex = 122
        '
        'txtL22_TIN
        '
        Me.txtL22_TIN.AcceptsReturn = True
        Me.txtL22_TIN.BackColor = System.Drawing.Color.White
        Me.txtL22_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL22_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL22_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL22_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL22_TIN.Location = New System.Drawing.Point(3, 7)
        Me.txtL22_TIN.MaxLength = 11
        Me.txtL22_TIN.Name = "txtL22_TIN"
        Me.txtL22_TIN.ReadOnly = True
        Me.txtL22_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL22_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL22_TIN.TabIndex = 344
        Me.txtL22_TIN.TabStop = False
        '
        'Panel205
        '
        Me.Panel205.BackColor = System.Drawing.Color.Transparent
        Me.Panel205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel205.Controls.Add(Me.txtL22_Name)
        Me.Panel205.Controls.Add(Me.Label73)
        Me.Panel205.Location = New System.Drawing.Point(4, 284)
        Me.Panel205.Name = "Panel205"
        Me.Panel205.Size = New System.Drawing.Size(179, 32)
        Me.Panel205.TabIndex = 121
        '
        'txtL22_Name
        '
        Me.txtL22_Name.AcceptsReturn = True
        Me.txtL22_Name.BackColor = System.Drawing.Color.White
        Me.txtL22_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL22_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL22_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL22_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL22_Name.Location = New System.Drawing.Point(18, 7)
        Me.txtL22_Name.MaxLength = 0
        Me.txtL22_Name.Name = "txtL22_Name"
        Me.txtL22_Name.ReadOnly = True
        Me.txtL22_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL22_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL22_Name.TabIndex = 477
        Me.txtL22_Name.TabStop = False
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label73.Location = New System.Drawing.Point(0, 6)
        Me.Label73.Name = "Label73"
        Me.Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label73.Size = New System.Drawing.Size(20, 14)
        Me.Label73.TabIndex = 476
        Me.Label73.Text = "22"
        '
        'Panel174
        '
        Me.Panel174.BackColor = System.Drawing.Color.Transparent
        Me.Panel174.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel174.Controls.Add(Me.chkIs21Nov)
        Me.Panel174.Location = New System.Drawing.Point(673, 253)
        Me.Panel174.Name = "Panel174"
        Me.Panel174.Size = New System.Drawing.Size(33, 32)
        Me.Panel174.TabIndex = 119
        '
        'chkIs21Nov
        '
        Me.chkIs21Nov.AutoSize = True
        Me.chkIs21Nov.Enabled = False
        Me.chkIs21Nov.Location = New System.Drawing.Point(10, 9)
        Me.chkIs21Nov.Name = "chkIs21Nov"
        Me.chkIs21Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs21Nov.TabIndex = 483
        Me.chkIs21Nov.UseVisualStyleBackColor = True
        '
        'Panel175
        '
        Me.Panel175.BackColor = System.Drawing.Color.Transparent
        Me.Panel175.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel175.Controls.Add(Me.chkIs21Oct)
        Me.Panel175.Location = New System.Drawing.Point(642, 253)
        Me.Panel175.Name = "Panel175"
        Me.Panel175.Size = New System.Drawing.Size(33, 32)
        Me.Panel175.TabIndex = 118
        '
        'chkIs21Oct
        '
        Me.chkIs21Oct.AutoSize = True
        Me.chkIs21Oct.Enabled = False
        Me.chkIs21Oct.Location = New System.Drawing.Point(10, 9)
        Me.chkIs21Oct.Name = "chkIs21Oct"
        Me.chkIs21Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs21Oct.TabIndex = 483
        Me.chkIs21Oct.UseVisualStyleBackColor = True
        '
        'Panel176
        '
        Me.Panel176.BackColor = System.Drawing.Color.Transparent
        Me.Panel176.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel176.Controls.Add(Me.chkIs21Sep)
        Me.Panel176.Location = New System.Drawing.Point(611, 253)
        Me.Panel176.Name = "Panel176"
        Me.Panel176.Size = New System.Drawing.Size(33, 32)
        Me.Panel176.TabIndex = 117
        '
        'chkIs21Sep
        '
        Me.chkIs21Sep.AutoSize = True
        Me.chkIs21Sep.Enabled = False
        Me.chkIs21Sep.Location = New System.Drawing.Point(10, 9)
        Me.chkIs21Sep.Name = "chkIs21Sep"
        Me.chkIs21Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs21Sep.TabIndex = 483
        Me.chkIs21Sep.UseVisualStyleBackColor = True
        '
        'Panel177
        '
        Me.Panel177.BackColor = System.Drawing.Color.Transparent
        Me.Panel177.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel177.Controls.Add(Me.chkIs21Aug)
        Me.Panel177.Location = New System.Drawing.Point(580, 253)
        Me.Panel177.Name = "Panel177"
        Me.Panel177.Size = New System.Drawing.Size(33, 32)
        Me.Panel177.TabIndex = 116
        '
        'chkIs21Aug
        '
        Me.chkIs21Aug.AutoSize = True
        Me.chkIs21Aug.Enabled = False
        Me.chkIs21Aug.Location = New System.Drawing.Point(10, 9)
        Me.chkIs21Aug.Name = "chkIs21Aug"
        Me.chkIs21Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs21Aug.TabIndex = 483
        Me.chkIs21Aug.UseVisualStyleBackColor = True
        '
        'Panel178
        '
        Me.Panel178.BackColor = System.Drawing.Color.Transparent
        Me.Panel178.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel178.Controls.Add(Me.chkIs21Dec)
        Me.Panel178.Location = New System.Drawing.Point(704, 253)
        Me.Panel178.Name = "Panel178"
        Me.Panel178.Size = New System.Drawing.Size(33, 32)
        Me.Panel178.TabIndex = 120
        '
        'chkIs21Dec
        '
        Me.chkIs21Dec.AutoSize = True
        Me.chkIs21Dec.Enabled = False
        Me.chkIs21Dec.Location = New System.Drawing.Point(10, 9)
        Me.chkIs21Dec.Name = "chkIs21Dec"
        Me.chkIs21Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs21Dec.TabIndex = 483
        Me.chkIs21Dec.UseVisualStyleBackColor = True
        '
        'Panel179
        '
        Me.Panel179.BackColor = System.Drawing.Color.Transparent
        Me.Panel179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel179.Controls.Add(Me.chkIs21July)
        Me.Panel179.Location = New System.Drawing.Point(549, 253)
        Me.Panel179.Name = "Panel179"
        Me.Panel179.Size = New System.Drawing.Size(33, 32)
        Me.Panel179.TabIndex = 115
        '
        'chkIs21July
        '
        Me.chkIs21July.AutoSize = True
        Me.chkIs21July.Enabled = False
        Me.chkIs21July.Location = New System.Drawing.Point(10, 9)
        Me.chkIs21July.Name = "chkIs21July"
        Me.chkIs21July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs21July.TabIndex = 483
        Me.chkIs21July.UseVisualStyleBackColor = True
        '
        'Panel180
        '
        Me.Panel180.BackColor = System.Drawing.Color.Transparent
        Me.Panel180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel180.Controls.Add(Me.chkIs21May)
        Me.Panel180.Location = New System.Drawing.Point(487, 253)
        Me.Panel180.Name = "Panel180"
        Me.Panel180.Size = New System.Drawing.Size(33, 32)
        Me.Panel180.TabIndex = 113
        '
        'chkIs21May
        '
        Me.chkIs21May.AutoSize = True
        Me.chkIs21May.Enabled = False
        Me.chkIs21May.Location = New System.Drawing.Point(10, 9)
        Me.chkIs21May.Name = "chkIs21May"
        Me.chkIs21May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs21May.TabIndex = 483
        Me.chkIs21May.UseVisualStyleBackColor = True
        '
        'Panel181
        '
        Me.Panel181.BackColor = System.Drawing.Color.Transparent
        Me.Panel181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel181.Controls.Add(Me.chkIs21April)
        Me.Panel181.Location = New System.Drawing.Point(456, 253)
        Me.Panel181.Name = "Panel181"
        Me.Panel181.Size = New System.Drawing.Size(33, 32)
        Me.Panel181.TabIndex = 112
        '
        'chkIs21April
        '
        Me.chkIs21April.AutoSize = True
        Me.chkIs21April.Enabled = False
        Me.chkIs21April.Location = New System.Drawing.Point(10, 9)
        Me.chkIs21April.Name = "chkIs21April"
        Me.chkIs21April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs21April.TabIndex = 483
        Me.chkIs21April.UseVisualStyleBackColor = True
        '
        'Panel182
        '
        Me.Panel182.BackColor = System.Drawing.Color.Transparent
        Me.Panel182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel182.Controls.Add(Me.chkIs21Mar)
        Me.Panel182.Location = New System.Drawing.Point(425, 253)
        Me.Panel182.Name = "Panel182"
        Me.Panel182.Size = New System.Drawing.Size(33, 32)
        Me.Panel182.TabIndex = 111
        '
        'chkIs21Mar
        '
        Me.chkIs21Mar.AutoSize = True
        Me.chkIs21Mar.Enabled = False
        Me.chkIs21Mar.Location = New System.Drawing.Point(10, 9)
        Me.chkIs21Mar.Name = "chkIs21Mar"
        Me.chkIs21Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs21Mar.TabIndex = 483
        Me.chkIs21Mar.UseVisualStyleBackColor = True
        '
        'Panel183
        '
        Me.Panel183.BackColor = System.Drawing.Color.Transparent
        Me.Panel183.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel183.Controls.Add(Me.chkIs21Feb)
        Me.Panel183.Location = New System.Drawing.Point(394, 253)
        Me.Panel183.Name = "Panel183"
        Me.Panel183.Size = New System.Drawing.Size(33, 32)
        Me.Panel183.TabIndex = 110
        '
        'chkIs21Feb
        '
        Me.chkIs21Feb.AutoSize = True
        Me.chkIs21Feb.Enabled = False
        Me.chkIs21Feb.Location = New System.Drawing.Point(10, 9)
        Me.chkIs21Feb.Name = "chkIs21Feb"
        Me.chkIs21Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs21Feb.TabIndex = 483
        Me.chkIs21Feb.UseVisualStyleBackColor = True
        '
        'Panel184
        '
        Me.Panel184.BackColor = System.Drawing.Color.Transparent
        Me.Panel184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel184.Controls.Add(Me.chkIs21June)
        Me.Panel184.Location = New System.Drawing.Point(518, 253)
        Me.Panel184.Name = "Panel184"
        Me.Panel184.Size = New System.Drawing.Size(33, 32)
        Me.Panel184.TabIndex = 114
        '
        'chkIs21June
        '
        Me.chkIs21June.AutoSize = True
        Me.chkIs21June.Enabled = False
        Me.chkIs21June.Location = New System.Drawing.Point(10, 9)
        Me.chkIs21June.Name = "chkIs21June"
        Me.chkIs21June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs21June.TabIndex = 483
        Me.chkIs21June.UseVisualStyleBackColor = True
        '
        'Panel185
        '
        Me.Panel185.BackColor = System.Drawing.Color.Transparent
        Me.Panel185.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel185.Controls.Add(Me.chkIs21Jan)
        Me.Panel185.Location = New System.Drawing.Point(363, 253)
        Me.Panel185.Name = "Panel185"
        Me.Panel185.Size = New System.Drawing.Size(33, 32)
        Me.Panel185.TabIndex = 109
        '
        'chkIs21Jan
        '
        Me.chkIs21Jan.AutoSize = True
        Me.chkIs21Jan.Enabled = False
        Me.chkIs21Jan.Location = New System.Drawing.Point(10, 9)
        Me.chkIs21Jan.Name = "chkIs21Jan"
        Me.chkIs21Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs21Jan.TabIndex = 483
        Me.chkIs21Jan.UseVisualStyleBackColor = True
        '
        'Panel186
        '
        Me.Panel186.BackColor = System.Drawing.Color.Transparent
        Me.Panel186.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel186.Controls.Add(Me.chkIs21AllMonths)
        Me.Panel186.Location = New System.Drawing.Point(320, 253)
        Me.Panel186.Name = "Panel186"
        Me.Panel186.Size = New System.Drawing.Size(45, 32)
        Me.Panel186.TabIndex = 108
        '
        'chkIs21AllMonths
        '
        Me.chkIs21AllMonths.AutoSize = True
        Me.chkIs21AllMonths.Enabled = False
        Me.chkIs21AllMonths.Location = New System.Drawing.Point(17, 9)
        Me.chkIs21AllMonths.Name = "chkIs21AllMonths"
        Me.chkIs21AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs21AllMonths.TabIndex = 482
        Me.chkIs21AllMonths.UseVisualStyleBackColor = True
        '
        'Panel187
        '
        Me.Panel187.BackColor = System.Drawing.Color.Transparent
        Me.Panel187.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel187.Controls.Add(Me.DtpL21_Dob)
        Me.Panel187.Location = New System.Drawing.Point(251, 253)
        Me.Panel187.Name = "Panel187"
        Me.Panel187.Size = New System.Drawing.Size(71, 32)
        Me.Panel187.TabIndex = 107
        '
        'DtpL21_Dob
        '
        Me.DtpL21_Dob.AcceptsReturn = True
        Me.DtpL21_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL21_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL21_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL21_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL21_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL21_Dob.Location = New System.Drawing.Point(3, 8)
        Me.DtpL21_Dob.MaxLength = 10
        Me.DtpL21_Dob.Name = "DtpL21_Dob"
        Me.DtpL21_Dob.ReadOnly = True
        Me.DtpL21_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL21_Dob.Size = New System.Drawing.Size(61, 14)
        Me.DtpL21_Dob.TabIndex = 1
        Me.DtpL21_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel188
        '
        Me.Panel188.BackColor = System.Drawing.Color.Transparent
        Me.Panel188.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel188.Controls.Add(Me.txtL21_TIN)
        Me.Panel188.Location = New System.Drawing.Point(182, 253)
        Me.Panel188.Name = "Panel188"
        Me.Panel188.Size = New System.Drawing.Size(71, 32)
        Me.Panel188.TabIndex = 106
        '
        'txtL21_TIN
        '
        Me.txtL21_TIN.AcceptsReturn = True
        Me.txtL21_TIN.BackColor = System.Drawing.Color.White
        Me.txtL21_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL21_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL21_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL21_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL21_TIN.Location = New System.Drawing.Point(3, 7)
        Me.txtL21_TIN.MaxLength = 11
        Me.txtL21_TIN.Name = "txtL21_TIN"
        Me.txtL21_TIN.ReadOnly = True
        Me.txtL21_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL21_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL21_TIN.TabIndex = 344
        Me.txtL21_TIN.TabStop = False
        '
        'Panel189
        '
        Me.Panel189.BackColor = System.Drawing.Color.Transparent
        Me.Panel189.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel189.Controls.Add(Me.txtL21_Name)
        Me.Panel189.Controls.Add(Me.Label72)
        Me.Panel189.Location = New System.Drawing.Point(4, 253)
        Me.Panel189.Name = "Panel189"
        Me.Panel189.Size = New System.Drawing.Size(179, 32)
        Me.Panel189.TabIndex = 105
        '
        'txtL21_Name
        '
        Me.txtL21_Name.AcceptsReturn = True
        Me.txtL21_Name.BackColor = System.Drawing.Color.White
        Me.txtL21_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL21_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL21_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL21_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL21_Name.Location = New System.Drawing.Point(18, 7)
        Me.txtL21_Name.MaxLength = 0
        Me.txtL21_Name.Name = "txtL21_Name"
        Me.txtL21_Name.ReadOnly = True
        Me.txtL21_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL21_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL21_Name.TabIndex = 477
        Me.txtL21_Name.TabStop = False
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label72.Location = New System.Drawing.Point(0, 6)
        Me.Label72.Name = "Label72"
        Me.Label72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label72.Size = New System.Drawing.Size(20, 14)
        Me.Label72.TabIndex = 476
        Me.Label72.Text = "21"
        '
        'Panel158
        '
        Me.Panel158.BackColor = System.Drawing.Color.Transparent
        Me.Panel158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel158.Controls.Add(Me.chkIs20Nov)
        Me.Panel158.Location = New System.Drawing.Point(673, 222)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(33, 32)
        Me.Panel158.TabIndex = 103
        '
        'chkIs20Nov
        '
        Me.chkIs20Nov.AutoSize = True
        Me.chkIs20Nov.Enabled = False
        Me.chkIs20Nov.Location = New System.Drawing.Point(10, 9)
        Me.chkIs20Nov.Name = "chkIs20Nov"
        Me.chkIs20Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs20Nov.TabIndex = 483
        Me.chkIs20Nov.UseVisualStyleBackColor = True
        '
        'Panel159
        '
        Me.Panel159.BackColor = System.Drawing.Color.Transparent
        Me.Panel159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel159.Controls.Add(Me.chkIs20Oct)
        Me.Panel159.Location = New System.Drawing.Point(642, 222)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(33, 32)
        Me.Panel159.TabIndex = 102
        '
        'chkIs20Oct
        '
        Me.chkIs20Oct.AutoSize = True
        Me.chkIs20Oct.Enabled = False
        Me.chkIs20Oct.Location = New System.Drawing.Point(10, 9)
        Me.chkIs20Oct.Name = "chkIs20Oct"
        Me.chkIs20Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs20Oct.TabIndex = 483
        Me.chkIs20Oct.UseVisualStyleBackColor = True
        '
        'Panel160
        '
        Me.Panel160.BackColor = System.Drawing.Color.Transparent
        Me.Panel160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel160.Controls.Add(Me.chkIs20Sep)
        Me.Panel160.Location = New System.Drawing.Point(611, 222)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(33, 32)
        Me.Panel160.TabIndex = 101
        '
        'chkIs20Sep
        '
        Me.chkIs20Sep.AutoSize = True
        Me.chkIs20Sep.Enabled = False
        Me.chkIs20Sep.Location = New System.Drawing.Point(10, 9)
        Me.chkIs20Sep.Name = "chkIs20Sep"
        Me.chkIs20Sep.Size = New System.Drawing.Size(15, 14)
        Me.chkIs20Sep.TabIndex = 483
        Me.chkIs20Sep.UseVisualStyleBackColor = True
        '
        'Panel161
        '
        Me.Panel161.BackColor = System.Drawing.Color.Transparent
        Me.Panel161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel161.Controls.Add(Me.chkIs20Aug)
        Me.Panel161.Location = New System.Drawing.Point(580, 222)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(33, 32)
        Me.Panel161.TabIndex = 100
        '
        'chkIs20Aug
        '
        Me.chkIs20Aug.AutoSize = True
        Me.chkIs20Aug.Enabled = False
        Me.chkIs20Aug.Location = New System.Drawing.Point(10, 9)
        Me.chkIs20Aug.Name = "chkIs20Aug"
        Me.chkIs20Aug.Size = New System.Drawing.Size(15, 14)
        Me.chkIs20Aug.TabIndex = 483
        Me.chkIs20Aug.UseVisualStyleBackColor = True
        '
        'Panel162
        '
        Me.Panel162.BackColor = System.Drawing.Color.Transparent
        Me.Panel162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel162.Controls.Add(Me.chkIs20Dec)
        Me.Panel162.Location = New System.Drawing.Point(704, 222)
        Me.Panel162.Name = "Panel162"
        Me.Panel162.Size = New System.Drawing.Size(33, 32)
        Me.Panel162.TabIndex = 104
        '
        'chkIs20Dec
        '
        Me.chkIs20Dec.AutoSize = True
        Me.chkIs20Dec.Enabled = False
        Me.chkIs20Dec.Location = New System.Drawing.Point(10, 9)
        Me.chkIs20Dec.Name = "chkIs20Dec"
        Me.chkIs20Dec.Size = New System.Drawing.Size(15, 14)
        Me.chkIs20Dec.TabIndex = 483
        Me.chkIs20Dec.UseVisualStyleBackColor = True
        '
        'Panel163
        '
        Me.Panel163.BackColor = System.Drawing.Color.Transparent
        Me.Panel163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel163.Controls.Add(Me.chkIs20July)
        Me.Panel163.Location = New System.Drawing.Point(549, 222)
        Me.Panel163.Name = "Panel163"
        Me.Panel163.Size = New System.Drawing.Size(33, 32)
        Me.Panel163.TabIndex = 99
        '
        'chkIs20July
        '
        Me.chkIs20July.AutoSize = True
        Me.chkIs20July.Enabled = False
        Me.chkIs20July.Location = New System.Drawing.Point(10, 9)
        Me.chkIs20July.Name = "chkIs20July"
        Me.chkIs20July.Size = New System.Drawing.Size(15, 14)
        Me.chkIs20July.TabIndex = 483
        Me.chkIs20July.UseVisualStyleBackColor = True
        '
        'Panel164
        '
        Me.Panel164.BackColor = System.Drawing.Color.Transparent
        Me.Panel164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel164.Controls.Add(Me.chkIs20May)
        Me.Panel164.Location = New System.Drawing.Point(487, 222)
        Me.Panel164.Name = "Panel164"
        Me.Panel164.Size = New System.Drawing.Size(33, 32)
        Me.Panel164.TabIndex = 97
        '
        'chkIs20May
        '
        Me.chkIs20May.AutoSize = True
        Me.chkIs20May.Enabled = False
        Me.chkIs20May.Location = New System.Drawing.Point(10, 9)
        Me.chkIs20May.Name = "chkIs20May"
        Me.chkIs20May.Size = New System.Drawing.Size(15, 14)
        Me.chkIs20May.TabIndex = 483
        Me.chkIs20May.UseVisualStyleBackColor = True
        '
        'Panel165
        '
        Me.Panel165.BackColor = System.Drawing.Color.Transparent
        Me.Panel165.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel165.Controls.Add(Me.chkIs20April)
        Me.Panel165.Location = New System.Drawing.Point(456, 222)
        Me.Panel165.Name = "Panel165"
        Me.Panel165.Size = New System.Drawing.Size(33, 32)
        Me.Panel165.TabIndex = 96
        '
        'chkIs20April
        '
        Me.chkIs20April.AutoSize = True
        Me.chkIs20April.Enabled = False
        Me.chkIs20April.Location = New System.Drawing.Point(10, 9)
        Me.chkIs20April.Name = "chkIs20April"
        Me.chkIs20April.Size = New System.Drawing.Size(15, 14)
        Me.chkIs20April.TabIndex = 483
        Me.chkIs20April.UseVisualStyleBackColor = True
        '
        'Panel166
        '
        Me.Panel166.BackColor = System.Drawing.Color.Transparent
        Me.Panel166.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel166.Controls.Add(Me.chkIs20Mar)
        Me.Panel166.Location = New System.Drawing.Point(425, 222)
        Me.Panel166.Name = "Panel166"
        Me.Panel166.Size = New System.Drawing.Size(33, 32)
        Me.Panel166.TabIndex = 95
        '
        'chkIs20Mar
        '
        Me.chkIs20Mar.AutoSize = True
        Me.chkIs20Mar.Enabled = False
        Me.chkIs20Mar.Location = New System.Drawing.Point(10, 9)
        Me.chkIs20Mar.Name = "chkIs20Mar"
        Me.chkIs20Mar.Size = New System.Drawing.Size(15, 14)
        Me.chkIs20Mar.TabIndex = 483
        Me.chkIs20Mar.UseVisualStyleBackColor = True
        '
        'Panel167
        '
        Me.Panel167.BackColor = System.Drawing.Color.Transparent
        Me.Panel167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel167.Controls.Add(Me.chkIs20Feb)
        Me.Panel167.Location = New System.Drawing.Point(394, 222)
        Me.Panel167.Name = "Panel167"
        Me.Panel167.Size = New System.Drawing.Size(33, 32)
        Me.Panel167.TabIndex = 94
        '
        'chkIs20Feb
        '
        Me.chkIs20Feb.AutoSize = True
        Me.chkIs20Feb.Enabled = False
        Me.chkIs20Feb.Location = New System.Drawing.Point(10, 9)
        Me.chkIs20Feb.Name = "chkIs20Feb"
        Me.chkIs20Feb.Size = New System.Drawing.Size(15, 14)
        Me.chkIs20Feb.TabIndex = 483
        Me.chkIs20Feb.UseVisualStyleBackColor = True
        '
        'Panel168
        '
        Me.Panel168.BackColor = System.Drawing.Color.Transparent
        Me.Panel168.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel168.Controls.Add(Me.chkIs20June)
        Me.Panel168.Location = New System.Drawing.Point(518, 222)
        Me.Panel168.Name = "Panel168"
        Me.Panel168.Size = New System.Drawing.Size(33, 32)
        Me.Panel168.TabIndex = 98
        '
        'chkIs20June
        '
        Me.chkIs20June.AutoSize = True
        Me.chkIs20June.Enabled = False
        Me.chkIs20June.Location = New System.Drawing.Point(10, 9)
        Me.chkIs20June.Name = "chkIs20June"
        Me.chkIs20June.Size = New System.Drawing.Size(15, 14)
        Me.chkIs20June.TabIndex = 483
        Me.chkIs20June.UseVisualStyleBackColor = True
        '
        'Panel169
        '
        Me.Panel169.BackColor = System.Drawing.Color.Transparent
        Me.Panel169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel169.Controls.Add(Me.chkIs20Jan)
        Me.Panel169.Location = New System.Drawing.Point(363, 222)
        Me.Panel169.Name = "Panel169"
        Me.Panel169.Size = New System.Drawing.Size(33, 32)
        Me.Panel169.TabIndex = 93
        '
        'chkIs20Jan
        '
        Me.chkIs20Jan.AutoSize = True
        Me.chkIs20Jan.Enabled = False
        Me.chkIs20Jan.Location = New System.Drawing.Point(10, 9)
        Me.chkIs20Jan.Name = "chkIs20Jan"
        Me.chkIs20Jan.Size = New System.Drawing.Size(15, 14)
        Me.chkIs20Jan.TabIndex = 483
        Me.chkIs20Jan.UseVisualStyleBackColor = True
        '
        'Panel170
        '
        Me.Panel170.BackColor = System.Drawing.Color.Transparent
        Me.Panel170.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel170.Controls.Add(Me.chkIs20AllMonths)
        Me.Panel170.Location = New System.Drawing.Point(320, 222)
        Me.Panel170.Name = "Panel170"
        Me.Panel170.Size = New System.Drawing.Size(45, 32)
        Me.Panel170.TabIndex = 92
        '
        'chkIs20AllMonths
        '
        Me.chkIs20AllMonths.AutoSize = True
        Me.chkIs20AllMonths.Enabled = False
        Me.chkIs20AllMonths.Location = New System.Drawing.Point(17, 9)
        Me.chkIs20AllMonths.Name = "chkIs20AllMonths"
        Me.chkIs20AllMonths.Size = New System.Drawing.Size(15, 14)
        Me.chkIs20AllMonths.TabIndex = 482
        Me.chkIs20AllMonths.UseVisualStyleBackColor = True
        '
        'Panel171
        '
        Me.Panel171.BackColor = System.Drawing.Color.Transparent
        Me.Panel171.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel171.Controls.Add(Me.DtpL20_Dob)
        Me.Panel171.Location = New System.Drawing.Point(251, 222)
        Me.Panel171.Name = "Panel171"
        Me.Panel171.Size = New System.Drawing.Size(71, 32)
        Me.Panel171.TabIndex = 91
        '
        'DtpL20_Dob
        '
        Me.DtpL20_Dob.AcceptsReturn = True
        Me.DtpL20_Dob.BackColor = System.Drawing.Color.White
        Me.DtpL20_Dob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DtpL20_Dob.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DtpL20_Dob.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.DtpL20_Dob.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DtpL20_Dob.Location = New System.Drawing.Point(3, 8)
        Me.DtpL20_Dob.MaxLength = 10
        Me.DtpL20_Dob.Name = "DtpL20_Dob"
        Me.DtpL20_Dob.ReadOnly = True
        Me.DtpL20_Dob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DtpL20_Dob.Size = New System.Drawing.Size(61, 14)
        Me.DtpL20_Dob.TabIndex = 1
        Me.DtpL20_Dob.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel172
        '
        Me.Panel172.BackColor = System.Drawing.Color.Transparent
        Me.Panel172.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel172.Controls.Add(Me.txtL20_TIN)
        Me.Panel172.Location = New System.Drawing.Point(182, 222)
        Me.Panel172.Name = "Panel172"
        Me.Panel172.Size = New System.Drawing.Size(71, 32)
        Me.Panel172.TabIndex = 90
        '
        'txtL20_TIN
        '
        Me.txtL20_TIN.AcceptsReturn = True
        Me.txtL20_TIN.BackColor = System.Drawing.Color.White
        Me.txtL20_TIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL20_TIN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL20_TIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL20_TIN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL20_TIN.Location = New System.Drawing.Point(3, 7)
        Me.txtL20_TIN.MaxLength = 11
        Me.txtL20_TIN.Name = "txtL20_TIN"
        Me.txtL20_TIN.ReadOnly = True
        Me.txtL20_TIN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL20_TIN.Size = New System.Drawing.Size(63, 14)
        Me.txtL20_TIN.TabIndex = 344
        Me.txtL20_TIN.TabStop = False
        '
        'Panel173
        '
        Me.Panel173.BackColor = System.Drawing.Color.Transparent
        Me.Panel173.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel173.Controls.Add(Me.txtL20_Name)
        Me.Panel173.Controls.Add(Me.Label69)
        Me.Panel173.Location = New System.Drawing.Point(4, 222)
        Me.Panel173.Name = "Panel173"
        Me.Panel173.Size = New System.Drawing.Size(179, 32)
        Me.Panel173.TabIndex = 89
        '
        'txtL20_Name
        '
        Me.txtL20_Name.AcceptsReturn = True
        Me.txtL20_Name.BackColor = System.Drawing.Color.White
        Me.txtL20_Name.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtL20_Name.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtL20_Name.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtL20_Name.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtL20_Name.Location = New System.Drawing.Point(18, 7)
        Me.txtL20_Name.MaxLength = 0
        Me.txtL20_Name.Name = "txtL20_Name"
        Me.txtL20_Name.ReadOnly = True
        Me.txtL20_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtL20_Name.Size = New System.Drawing.Size(157, 13)
        Me.txtL20_Name.TabIndex = 477
        Me.txtL20_Name.TabStop = False
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label69.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label69.Location = New System.Drawing.Point(0, 6)
        Me.Label69.Name = "Label69"
        Me.Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label69.Size = New System.Drawing.Size(20, 14)
        Me.Label69.TabIndex = 476
        Me.Label69.Text = "20"
        '
        'Panel47
        '
        Me.Panel47.BackColor = System.Drawing.Color.Transparent
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.chkIs19Nov)
        Me.Panel47.Location = New System.Drawing.Point(673, 191)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(33, 32)
        Me.Panel47.TabIndex = 87
        '
        'chkIs19Nov
        '
        Me.chkIs19Nov.AutoSize = True
        Me.chkIs19Nov.Enabled = False
        Me.chkIs19Nov.Location = New System.Drawing.Point(10, 9)
        Me.chkIs19Nov.Name = "chkIs19Nov"
        Me.chkIs19Nov.Size = New System.Drawing.Size(15, 14)
        Me.chkIs19Nov.TabIndex = 483
        Me.chkIs19Nov.UseVisualStyleBackColor = True
        '
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.Color.Transparent
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.chkIs19Oct)
        Me.Panel48.Location = New System.Drawing.Point(642, 191)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(33, 32)
        Me.Panel48.TabIndex = 86
        '
        'chkIs19Oct
        '
        Me.chkIs19Oct.AutoSize = True
        Me.chkIs19Oct.Enabled = False
        Me.chkIs19Oct.Location = New System.Drawing.Point(10, 9)
        Me.chkIs19Oct.Name = "chkIs19Oct"
        Me.chkIs19Oct.Size = New System.Drawing.Size(15, 14)
        Me.chkIs19Oct.TabIndex = 483
    End Sub

End Class
