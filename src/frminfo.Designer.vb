<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frminfo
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.infoListView = New System.Windows.Forms.ListView
        Me.name1 = New System.Windows.Forms.ColumnHeader
        Duration = New System.Windows.Forms.ColumnHeader
        Me.Item_type = New System.Windows.Forms.ColumnHeader
        Me.Location1 = New System.Windows.Forms.ColumnHeader
        Me.Size1 = New System.Windows.Forms.ColumnHeader
        mtitle = New System.Windows.Forms.ColumnHeader
        Me.Quality = New System.Windows.Forms.ColumnHeader
        Me.Date_created = New System.Windows.Forms.ColumnHeader
        Me.Date_accessed = New System.Windows.Forms.ColumnHeader
        Me.Rating = New System.Windows.Forms.ColumnHeader
        Me.Date_taken = New System.Windows.Forms.ColumnHeader
        Me.Attributes = New System.Windows.Forms.ColumnHeader
        Me.Offline_status = New System.Windows.Forms.ColumnHeader
        Me.Offline_availability = New System.Windows.Forms.ColumnHeader
        Me.Perceived_type = New System.Windows.Forms.ColumnHeader
        Me.loc1 = New System.Windows.Forms.ColumnHeader
        Me.Kind = New System.Windows.Forms.ColumnHeader
        Me.Owner1 = New System.Windows.Forms.ColumnHeader
        Me.Conductors = New System.Windows.Forms.ColumnHeader
        Me.Year = New System.Windows.Forms.ColumnHeader
        Me.Genre = New System.Windows.Forms.ColumnHeader
        Me.Contributing_artists = New System.Windows.Forms.ColumnHeader
        Me.Tags = New System.Windows.Forms.ColumnHeader
        Me.Authors = New System.Windows.Forms.ColumnHeader
        Me.Title = New System.Windows.Forms.ColumnHeader
        Me.Subject = New System.Windows.Forms.ColumnHeader
        Me.Categories = New System.Windows.Forms.ColumnHeader
        Me.Comments = New System.Windows.Forms.ColumnHeader
        Me.Copyright = New System.Windows.Forms.ColumnHeader
        Me.Protected_ = New System.Windows.Forms.ColumnHeader
        Me.Camera_model = New System.Windows.Forms.ColumnHeader
        Me.Dimensions = New System.Windows.Forms.ColumnHeader
        Me.Camera_maker = New System.Windows.Forms.ColumnHeader
        Me.Company = New System.Windows.Forms.ColumnHeader
        Me.File_description = New System.Windows.Forms.ColumnHeader
        Me.Program_name = New System.Windows.Forms.ColumnHeader
        Me.Is_online = New System.Windows.Forms.ColumnHeader
        Me.Is_recurring = New System.Windows.Forms.ColumnHeader
        Me.Optional_attendee_addresses = New System.Windows.Forms.ColumnHeader
        Me.Button1 = New System.Windows.Forms.Button
        Me.labtotaltime = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'infoListView
        '
        Me.infoListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.name1, Duration, Me.Item_type, Me.Location1, Me.Size1, mtitle, Me.Quality, Me.Date_created, Me.Date_accessed, Me.Rating, Me.Date_taken, Me.Attributes, Me.Offline_status, Me.Offline_availability, Me.Perceived_type, Me.loc1, Me.Kind, Me.Owner1, Me.Conductors, Me.Year, Me.Genre, Me.Contributing_artists, Me.Tags, Me.Authors, Me.Title, Me.Subject, Me.Categories, Me.Comments, Me.Copyright, Me.Protected_, Me.Camera_model, Me.Dimensions, Me.Camera_maker, Me.Company, Me.File_description, Me.Program_name, Me.Is_online, Me.Is_recurring, Me.Optional_attendee_addresses})
        Me.infoListView.FullRowSelect = True
        Me.infoListView.GridLines = True
        Me.infoListView.HideSelection = False
        Me.infoListView.Location = New System.Drawing.Point(12, 59)
        Me.infoListView.Name = "infoListView"
        Me.infoListView.Size = New System.Drawing.Size(748, 316)
        Me.infoListView.TabIndex = 0
        Me.infoListView.UseCompatibleStateImageBehavior = False
        '
        'name1
        '
        Me.name1.Text = "FileName"
        '
        'Duration
        '
        Duration.Text = "Duration"
        '
        'Item_type
        '
        Me.Item_type.Text = "Item type"
        '
        'Location1
        '
        Me.Location1.Text = "Location"
        '
        'Size1
        '
        Me.Size1.Text = "File Size(Mb)"
        '
        'mtitle
        '
        mtitle.Text = "Title"
        '
        'Quality
        '
        Me.Quality.Text = "Quality"
        '
        'Date_created
        '
        Me.Date_created.Text = "Date created"
        '
        'Date_accessed
        '
        Me.Date_accessed.Text = "Date accessed"
        '
        'Rating
        '
        Me.Rating.Text = "Rating"
        '
        'Date_taken
        '
        Me.Date_taken.Text = "Date Taken"
        '
        'Attributes
        '
        Me.Attributes.Text = "Attributes"
        '
        'Offline_status
        '
        Me.Offline_status.Text = "Offline status"
        '
        'Offline_availability
        '
        Me.Offline_availability.Text = "Offline availability"
        '
        'Perceived_type
        '
        Me.Perceived_type.Text = "Perceived type"
        '
        'loc1
        '
        Me.loc1.Text = "Location"
        '
        'Kind
        '
        Me.Kind.Text = "Kind"
        '
        'Owner1
        '
        Me.Owner1.Text = "Owner"
        '
        'Conductors
        '
        Me.Conductors.Text = "Conductors"
        '
        'Year
        '
        Me.Year.Text = "Year"
        '
        'Genre
        '
        Me.Genre.Text = "Genre"
        '
        'Contributing_artists
        '
        Me.Contributing_artists.Text = "Contributing artists"
        '
        'Tags
        '
        Me.Tags.Text = "Tags"
        '
        'Authors
        '
        Me.Authors.Text = "Authors"
        '
        'Title
        '
        Me.Title.Text = "Title"
        '
        'Subject
        '
        Me.Subject.Text = "Subject"
        '
        'Categories
        '
        Me.Categories.Text = "Categories"
        '
        'Comments
        '
        Me.Comments.Text = "Comments"
        '
        'Copyright
        '
        Me.Copyright.Text = "Copyright"
        '
        'Protected_
        '
        Me.Protected_.Text = "Protected"
        '
        'Camera_model
        '
        Me.Camera_model.Text = "Camera model"
        '
        'Dimensions
        '
        Me.Dimensions.Text = "Dimensions"
        '
        'Camera_maker
        '
        Me.Camera_maker.Text = "Camera maker"
        '
        'Company
        '
        Me.Company.Text = "Company"
        '
        'File_description
        '
        Me.File_description.Text = "File description"
        '
        'Program_name
        '
        Me.Program_name.Text = "Program name"
        '
        'Is_online
        '
        Me.Is_online.Text = "Is online"
        '
        'Is_recurring
        '
        Me.Is_recurring.Text = "Is recurring"
        '
        'Optional_attendee_addresses
        '
        Me.Optional_attendee_addresses.Text = "Optional attendee addresses"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(607, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 30)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "&Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'labtotaltime
        '
        Me.labtotaltime.AutoSize = True
        Me.labtotaltime.Location = New System.Drawing.Point(13, 22)
        Me.labtotaltime.Name = "labtotaltime"
        Me.labtotaltime.Size = New System.Drawing.Size(87, 17)
        Me.labtotaltime.TabIndex = 2
        Me.labtotaltime.Text = "Total Time : "
        '
        'frminfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(763, 387)
        Me.Controls.Add(Me.labtotaltime)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.infoListView)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frminfo"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Play Now Information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents name1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Size1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Item_type As System.Windows.Forms.ColumnHeader
    Friend WithEvents mtitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents Date_created As System.Windows.Forms.ColumnHeader
    Friend WithEvents Date_accessed As System.Windows.Forms.ColumnHeader
    Friend WithEvents Attributes As System.Windows.Forms.ColumnHeader
    Friend WithEvents Offline_status As System.Windows.Forms.ColumnHeader
    Friend WithEvents Offline_availability As System.Windows.Forms.ColumnHeader
    Friend WithEvents Perceived_type As System.Windows.Forms.ColumnHeader
    Friend WithEvents Owner1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Kind As System.Windows.Forms.ColumnHeader
    Friend WithEvents Date_taken As System.Windows.Forms.ColumnHeader
    Friend WithEvents Contributing_artists As System.Windows.Forms.ColumnHeader
    Friend WithEvents Year As System.Windows.Forms.ColumnHeader
    Friend WithEvents Genre As System.Windows.Forms.ColumnHeader
    Friend WithEvents Conductors As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tags As System.Windows.Forms.ColumnHeader
    Friend WithEvents Rating As System.Windows.Forms.ColumnHeader
    Friend WithEvents Authors As System.Windows.Forms.ColumnHeader
    Friend WithEvents Title As System.Windows.Forms.ColumnHeader
    Friend WithEvents Subject As System.Windows.Forms.ColumnHeader
    Friend WithEvents Categories As System.Windows.Forms.ColumnHeader
    Friend WithEvents Comments As System.Windows.Forms.ColumnHeader
    Friend WithEvents Copyright As System.Windows.Forms.ColumnHeader
    Friend WithEvents Protected_ As System.Windows.Forms.ColumnHeader
    Friend WithEvents Camera_model As System.Windows.Forms.ColumnHeader
    Friend WithEvents Dimensions As System.Windows.Forms.ColumnHeader
    Friend WithEvents Camera_maker As System.Windows.Forms.ColumnHeader
    Friend WithEvents Company As System.Windows.Forms.ColumnHeader
    Friend WithEvents File_description As System.Windows.Forms.ColumnHeader
    Friend WithEvents Program_name As System.Windows.Forms.ColumnHeader
    Friend WithEvents Duration As System.Windows.Forms.ColumnHeader
    Friend WithEvents Is_online As System.Windows.Forms.ColumnHeader
    Friend WithEvents Is_recurring As System.Windows.Forms.ColumnHeader
    Friend WithEvents Location1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Optional_attendee_addresses As System.Windows.Forms.ColumnHeader
    Friend WithEvents labtotaltime As System.Windows.Forms.Label
    Public WithEvents infoListView As System.Windows.Forms.ListView
    Friend WithEvents Quality As System.Windows.Forms.ColumnHeader
    Friend WithEvents loc1 As System.Windows.Forms.ColumnHeader
End Class
