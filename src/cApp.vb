Public Class cApp

    Private mAssembly As Reflection.Assembly
    Private mLocation As String
    Private mFileVersionInfo As FileVersionInfo

#Region "Constructors"
    ''' <summary>
    ''' Creates A New Instance Of a cApp Object
    ''' </summary>
    ''' <param name="theType">Any Type in your application's assembly</param>
    Public Sub New(ByVal theType As Type)
        ' theType must not be Nothing, because GetAssembly rejects a null argument.
        Me.New(Reflection.Assembly.GetAssembly(theType))
    End Sub

    ''' <summary>
    ''' Creates A New Instance Of a cApp Object
    ''' </summary>
    ''' <param name="theAssembly">Your application's entry assembly</param>
    Public Sub New(ByVal theAssembly As Reflection.Assembly)
        mAssembly = theAssembly
        mLocation = mAssembly.Location
        ' Every version and file property below comes from this one read of the file's version
        ' resource, taken at construction. A later change to the file on disk is not seen by an
        ' existing instance.
        mFileVersionInfo = FileVersionInfo.GetVersionInfo(mLocation)
    End Sub
#End Region

#Region "Application Properties"
    ''' <summary>
    ''' Returns Any extra comments for the file
    ''' </summary>
    ''' <remarks>From File Properties</remarks>
    Public ReadOnly Property Comments() As String
        Get
            Return mFileVersionInfo.Comments
        End Get
    End Property

    ''' <summary>
    ''' Returns the Company's Name
    ''' </summary>
    ''' <remarks>From File Properties</remarks>
    Public ReadOnly Property CompanyName() As String
        Get
            Return mFileVersionInfo.CompanyName
        End Get
    End Property

    ''' <summary>
    ''' Returns the file name of the executable
    ''' </summary>
    Public ReadOnly Property EXEName() As String
        Get
            ' This is the file name of the assembly given at construction. When a type from a
            ' library is passed, it is the library's file name rather than the executable's.
            Return IO.Path.GetFileName(Me.mLocation)
        End Get
    End Property

    ''' <summary>
    ''' Returns a description of the assembly
    ''' </summary>
    ''' <remarks>From File Properties</remarks>
    Public ReadOnly Property FileDescription() As String
        Get
            Return mFileVersionInfo.FileDescription
        End Get
    End Property

    ''' <summary>
    ''' Returns the Module's Handle
    ''' </summary>
    ''' <remarks>HINSTANCE</remarks>
    Public ReadOnly Property HInstance() As IntPtr
        Get
            Return Runtime.InteropServices.Marshal.GetHINSTANCE(mAssembly.GetModules()(0))
        End Get
    End Property

    ''' <summary>
    ''' Returns the file's legal copyright information
    ''' </summary>
    ''' <remarks>From File Properties</remarks>
    Public ReadOnly Property LegalCopyright() As String
        Get
            Return mFileVersionInfo.LegalCopyright
        End Get
    End Property

    Public ReadOnly Property LegalTrademarks() As String
        Get
            Return mFileVersionInfo.LegalTrademarks
        End Get
    End Property

    ''' <summary>
    ''' Returns the Application's Major Version
    ''' </summary>
    Public ReadOnly Property Major() As Integer
        Get
            ' This reads the file version resource, not the assembly's AssemblyName.Version, and
            ' the two can differ.
            Return Me.FileMajorPart
        End Get
    End Property

    ''' <summary>
    ''' Returns the Application's Minor Version
    ''' </summary>
    Public ReadOnly Property Minor() As Integer
        Get
            Return Me.FileMinorPart
        End Get
    End Property

    ''' <summary>
    ''' Returns the Application's Path
    ''' </summary>
    ''' <param name="conBackSlash">Optional.  If True a '\' will be concatenated to the end of the path; False otherwise</param>
    Public ReadOnly Property Path(Optional ByVal conBackSlash As Boolean = False) As String
        Get
            If conBackSlash Then
                ' For example, C:\App\Catastro.exe gives C:\App\ here and C:\App without the flag.
                Return IO.Path.GetDirectoryName(Me.mLocation) & "\"
            Else
                Return IO.Path.GetDirectoryName(Me.mLocation)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Default member, as the VB6 object had: obj(False) is obj.Path(False).
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal conBackSlash As Boolean) As String
        Get
            Return Me.Path(conBackSlash)
        End Get
    End Property

    ''' <summary>
    ''' Returns the folder of the executable; the same as Path when the type given at construction
    ''' is one of the program's own.
    ''' </summary>
    Public Function PathExe(ByVal conBackSlash As Boolean) As String
        Return Me.Path(conBackSlash)
    End Function

    ''' <summary>
    ''' Returns True if there is a another process with the same process name as the current one
    ''' </summary>
    Public ReadOnly Property PrevInstance() As Boolean
        Get
            ' GetProcessesByName includes this process, so the upper bound is 0 when it runs alone
            ' and 1 or more once a second copy exists. The match is by process name only, so any
            ' process with the same name counts.
            Return Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName).GetUpperBound(0) > 0
        End Get
    End Property

    ''' <summary>
    ''' Retrieves the Product Name
    ''' </summary>
    ''' <remarks>From File Properties</remarks>
    Public ReadOnly Property ProductName() As String
        Get
            Return Me.mFileVersionInfo.ProductName
        End Get
    End Property

    ''' <summary>
    ''' Returns the Application's Revision Number
    ''' </summary>
    Public ReadOnly Property Revision() As Integer
        Get
            Return Me.FileBuildPart
        End Get
    End Property

    ''' <summary>
    ''' Returns the Assembly's Name
    ''' </summary>
    ''' <remarks>Falls back to the Product Name from File Properties</remarks>
    Public ReadOnly Property Title() As String
        Get
            Try
                Return mAssembly.GetName.Name
            Catch
                ' If the assembly name cannot be read, the product name from the version resource
                ' is used instead.
                Return Me.mFileVersionInfo.ProductName
            End Try
        End Get
    End Property
#End Region

#Region "FileVersion Properties (DllVersion)"
    ''' <summary>
    ''' Returns the FileVersion Build Part
    ''' </summary>
    ''' <remarks>Returns the same thing as: Revision</remarks>
    Public ReadOnly Property Build() As Integer
        Get
            Return Me.FileBuildPart
        End Get
    End Property

    ''' <summary>
    ''' Returns the FileVersion Build Part
    ''' </summary>
    Public ReadOnly Property FileBuildPart() As Integer
        Get
            Return Me.mFileVersionInfo.FileBuildPart
        End Get
    End Property

    Public ReadOnly Property FileMajorPart() As Integer
        Get
            Return Me.mFileVersionInfo.FileMajorPart
        End Get
    End Property

    Public ReadOnly Property FileMinorPart() As Integer
        Get
            Return Me.mFileVersionInfo.FileMinorPart
        End Get
    End Property

    Public ReadOnly Property FilePrivatePart() As Integer
        Get
            Return Me.mFileVersionInfo.FilePrivatePart
        End Get
    End Property

    Public ReadOnly Property FileVersion() As String
        Get
            Return Me.mFileVersionInfo.FileVersion
        End Get
    End Property

    Public ReadOnly Property Location() As String
        Get
            Return Me.mLocation
        End Get
    End Property
#End Region

End Class
