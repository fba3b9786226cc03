<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Friend WithEvents ComboGenre As System.Windows.Forms.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ComboGenre = New System.Windows.Forms.ComboBox()
        Me.DataGrid = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChkWmp = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComboGenre
        '
        Me.ComboGenre.FormattingEnabled = True
        Me.ComboGenre.Items.AddRange(New Object() {"Alternative", "00s", "30s", "40s", "50s", "60s", "70s", "80s", "90s", "Acid House", "Acid Jazz", "Acoustic Blues", "Adult", "Adult Album Alternative", "Adult Alternative", "Adult Contemporary", "African", "Afrikaans", "Alt Country", "Alternative", "Alternative Folk", "Alternative Rap", "Ambient", "Americana", "Anime", "Anniversary", "Arabic", "Asian", "Avant Garde", "Bachata", "Banda", "Barbershop", "Baroque", "Best Of", "Big Band", "Big Beat", "Birthday", "Black Metal", "BlogTalk", "Bluegrass", "Blues", "Bollywood", "Bop", "Bossa Nova", "Brazilian", "Breakbeat", "British Invasion", "Britpop", "Bubblegum Pop", "Cajun and Zydeco", "Caribbean", "Celtic", "Chamber", "Chicago Blues", "Chill", "Chinese", "Choral", "Christian", "Christian Metal", "Christian Rap", "Christian Rock", "Christmas", "Classic Alternative", "Classic Christian", "Classic Country", "Classic Jazz", "Classic Metal", "Classic R&B", "Classic Rock", "Classical", "Classical Period", "College", "Comedy", "Community", "Contemporary Bluegrass", "Contemporary Blues", "Contemporary Country", "Contemporary Folk", "Contemporary Gospel", "Contemporary R&B", "Contemporary Reggae", "Cool Jazz", "Country", "Country Blues", "Cumbia", "Dance", "Dance Pop", "Dancehall", "Dancepunk", "Decades", "Delta Blues", "Demo", "Dirty South", "Disco", "Doo Wop", "Downtempo", "Dream Pop", "Drum and Bass", "Dub", "Early Classical", "East Coast Rap", "Easy Listening", "Eclectic", "Educational", "Electric Blues", "Electro", "Electronic", "Emo", "Environmental", "Ethnic Fusion", "European", "Exotica", "Experimental", "Extreme Metal", "Female", "Filipino", "Folk", "Folk Rock", "Freestyle", "French", "Funk", "Fusion", "Gangsta Rap", "Garage", "Garage Rock", "German", "Glam", "Gospel", "Goth", "Government", "Greek", "Grindcore", "Grunge", "Hair Metal", "Halloween", "Hanukkah", "Hard Bop", "Hard House", "Hard Rock", "Hardcore", "Hawaiian and Pacific", "Healing", "Heartache", "Heavy Metal", "Hebrew", "Hindi", "Hip Hop", "Honeymoon", "Honky Tonk", "Hot Country Hits", "House", "IDM", "Idols", "Impressionist", "Indian", "Indie Pop", "Indie Rock", "Industrial", "Inspirational", "Instrumental", "International", "Islamic", "Jam Bands", "Japanese", "Jazz", "JPOP", "JROCK", "Jungle", "Kids", "Klezmer", "Korean", "KPOP", "Kwanzaa", "Latin", "Latin Dance", "Latin Jazz", "Latin Pop", "Latin Rap and Hip Hop", "Latin Rock", "LGBT", "Light Rock", "LoFi", "Lounge", "Love and Romance", "Mariachi", "Meditation", "Mediterranean", "Merengue", "Metal", "Metalcore", "Middle Eastern", "Misc", "Mixtapes", "Modern", "Modern Rock", "Motown", "Neo Soul", "New Acoustic", "New Age", "New Wave", "News", "Noise Pop", "North American", "Old School", "Old Time", "Old Time Radio", "Oldies", "Opera", "Orchestral Pop", "Original Score", "Other Talk", "Party Mix", "Patriotic", "Piano", "Piano Rock", "Political", "Polka", "Pop", "Pop Reggae", "Post Punk", "Power Metal", "Power Pop", "Praise and Worship", "Prog Rock", "Progressive", "Progressive Metal", "Psychedelic", "Public Radio", "Punk", "Quiet Storm", "R&B and Urban", "Ragga", "Rainy Day Mix", "Ranchera", "Rap", "Rap Metal", "Reality", "Reggae", "Reggae Roots", "Reggaeton", "Regional Mexican", "Rock", "Rock & Roll", "Rock Steady", "Rockabilly", "Romantic", "Russian", "Salsa", "Scanner", "Seasonal and Holiday", "Sermons and Services", "Sexy", "Showtunes", "Shuffle", "Singer and Songwriter", "Ska", "Smooth Jazz", "Soca", "Soft Rock", "Soul", "Soundtracks", "South American", "Southern Gospel", "Space Age Pop", "Spiritual", "Spoken Word", "Sports", "Sports", "Surf", "Swing", "Symphony", "Talk", "Tamil", "Tango", "Techno", "Technology", "Teen Pop", "Tejano", "Themes", "Top 40", "Traditional Folk", "Traditional Gospel", "Trance", "Travel Mix", "Tribal", "Tribute", "Trip Hop", "Trippy", "Tropicalia", "Turkish", "Turntablism", "Underground Hip Hop", "Urban Contemporary", "Valentine", "Video Game Music", "Vocal Jazz", "Wedding", "West Coast Rap", "Western", "Winter", "Work Mix", "World Folk", "World Fusion", "World Pop", "Worldbeat", "Xtreme", "Zouk"})
        Me.ComboGenre.Location = New System.Drawing.Point(684, 12)
        Me.ComboGenre.Name = "ComboGenre"
        Me.ComboGenre.Size = New System.Drawing.Size(216, 21)
        Me.ComboGenre.TabIndex = 4
        Me.ComboGenre.Text = "Alternative"
        '
        'DataGrid
        '
        Me.DataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid.Location = New System.Drawing.Point(12, 73)
        Me.DataGrid.MultiSelect = False
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.ReadOnly = True
        Me.DataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid.Size = New System.Drawing.Size(888, 507)
        Me.DataGrid.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(31, 594)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(349, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Double Click radio station to start listening in your default player"
        '
        'ChkWmp
        '
        Me.ChkWmp.AutoSize = True
        Me.ChkWmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkWmp.Location = New System.Drawing.Point(653, 595)
        Me.ChkWmp.Name = "ChkWmp"
        Me.ChkWmp.Size = New System.Drawing.Size(247, 17)
        Me.ChkWmp.TabIndex = 7
        Me.ChkWmp.Text = "use windows media player playlist format (*.wpl)"
        Me.ChkWmp.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(597, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Select Genre:"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Location = New System.Drawing.Point(12, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(318, 68)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(336, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 15)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Shoutcast Radio Channels"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(336, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 15)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "v.1.0 - 2013 "
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.SystemColors.Highlight
        Me.LinkLabel1.Location = New System.Drawing.Point(419, 30)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(82, 15)
        Me.LinkLabel1.TabIndex = 12
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "MeltaBex.net"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Location = New System.Drawing.Point(846, 44)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(54, 28)
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.LinkColor = System.Drawing.SystemColors.MenuHighlight
        Me.LinkLabel2.Location = New System.Drawing.Point(721, 45)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(119, 16)
        Me.LinkLabel2.TabIndex = 14
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Check for Updates"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox3.Location = New System.Drawing.Point(12, 594)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox3.TabIndex = 15
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox4.Location = New System.Drawing.Point(583, 14)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(21, 22)
        Me.PictureBox4.TabIndex = 16
        Me.PictureBox4.TabStop = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.LinkColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LinkLabel3.Location = New System.Drawing.Point(686, 45)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(29, 16)
        Me.LinkLabel3.TabIndex = 17
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Info"
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(922, 634)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ChkWmp)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.ComboGenre)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(928, 662)
        Me.MinimumSize = New System.Drawing.Size(928, 662)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RadioCast - Shoutcast Radio Channels"
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ChkWmp As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel

End Class
