' Stand-in for the USB accelerometer device and its library. There is no device here: the text
' file named by the environment variable ACCELEROMETER_EVENTS plays it, a line an event (README).
Public Class Accelerometer
    Private isAttached As Boolean
    Private deviceName As String = ""
    Private serial As Integer
    Private deviceVersion As Integer
    Private axisList As New AccelerometerAxisCollection(0)
    Private following As Boolean
    Private context As SynchronizationContext

    Public Event Attach As EventHandler(Of Events.AttachEventArgs)
    Public Event Detach As EventHandler(Of Events.DetachEventArgs)
    Public Event [Error] As EventHandler(Of Events.ErrorEventArgs)
    Public Event AccelerationChange As EventHandler(Of Events.AccelerationChangeEventArgs)

    Public ReadOnly Property Attached As Boolean
        Get
            Return isAttached
        End Get
    End Property

    Public ReadOnly Property Name As String
        Get
            Return deviceName
        End Get
    End Property

    Public ReadOnly Property SerialNumber As Integer
        Get
            Return serial
        End Get
    End Property

    Public ReadOnly Property Version As Integer
        Get
            Return deviceVersion
        End Get
    End Property

    Public ReadOnly Property axes As AccelerometerAxisCollection
        Get
            Return axisList
        End Get
    End Property

    ' Starts following the event file on a background thread; its events run on the caller's thread.
    ' Without a file no device ever attaches.
    Public Sub open()
        Dim path = Environment.GetEnvironmentVariable("ACCELEROMETER_EVENTS")
        If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then Return
        context = SynchronizationContext.Current
        following = True
        Dim follower As New Thread(Sub() Follow(path))
        follower.IsBackground = True
        follower.Start()
    End Sub

    Public Sub close()
        following = False
    End Sub

    ' Reads the file like tail -f: each whole line, also one appended later, is handed on.
    Private Sub Follow(path As String)
        Using reader As New StreamReader(New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite Or FileShare.Delete))
            Dim line As New StringBuilder
            Do While following
                Dim c = reader.Read()
                If c < 0 Then
                    Thread.Sleep(50)
                ElseIf c = 10 Then
                    context.Post(AddressOf Handle, line.ToString.TrimEnd(ChrW(13)))
                    line.Clear()
                Else
                    line.Append(ChrW(c))
                End If
            Loop
        End Using
    End Sub

    Private Sub Handle(state As Object)
        Dim line = CStr(state)
        Dim word = line.Split(" "c)
        Dim count, index As Integer
        Dim reading As Double
        If word(0) = "attach" AndAlso word.Length > 4 AndAlso ParseCount(word(1), serial) AndAlso
                ParseCount(word(2), deviceVersion) AndAlso ParseCount(word(3), count) Then
            deviceName = line.Split(New Char() {" "c}, 5)(4)
            axisList = New AccelerometerAxisCollection(count)
            isAttached = True
            RaiseEvent Attach(Me, New Events.AttachEventArgs)
        ElseIf word(0) = "accel" AndAlso word.Length = 3 AndAlso ParseCount(word(1), index) AndAlso index < axisList.Count AndAlso
                Double.TryParse(word(2), NumberStyles.Float, CultureInfo.InvariantCulture, reading) Then
            If axisList(index).Read(reading) Then RaiseEvent AccelerationChange(Me, New Events.AccelerationChangeEventArgs(index))
        ElseIf line = "detach" Then
            isAttached = False
            For index = 0 To axisList.Count - 1
                axisList(index).Attached = False
            Next
            RaiseEvent Detach(Me, New Events.DetachEventArgs)
        ElseIf word(0) = "error" AndAlso word.Length > 1 Then
            RaiseEvent [Error](Me, New Events.ErrorEventArgs(line.Substring(6)))
        End If
    End Sub

    Private Shared Function ParseCount(text As String, ByRef value As Integer) As Boolean
        Return Integer.TryParse(text, NumberStyles.None, CultureInfo.InvariantCulture, value)
    End Function
End Class

Public Class AccelerometerAxisCollection
    Private ReadOnly list As New List(Of AccelerometerAxis)

    Friend Sub New(count As Integer)
        For i = 1 To count
            list.Add(New AccelerometerAxis)
        Next
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return list.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(index As Integer) As AccelerometerAxis
        Get
            If index < 0 OrElse index >= list.Count Then Throw New PhidgetException("The device has no axis " & index & ".")
            Return list(index)
        End Get
    End Property
End Class

Public Class AccelerometerAxis
    Private lastRaised As Double?
    Private reading As Double
    Private trigger As Double
    Friend Attached As Boolean = True

    Public ReadOnly Property Acceleration As Double
        Get
            Return reading
        End Get
    End Property

    ' The least change from the last raised reading that raises AccelerationChange again.
    Public Property Sensitivity As Double
        Get
            Return trigger
        End Get
        Set(value As Double)
            If value < 0 Then Throw New PhidgetException("Sensitivity can't be below 0.")
            If Not Attached Then Throw New PhidgetException("The device is not attached.")
            trigger = value
        End Set
    End Property

    ' Takes a new reading; True when it is to be raised.
    Friend Function Read(value As Double) As Boolean
        reading = value
        If lastRaised.HasValue AndAlso Math.Abs(value - lastRaised.Value) < trigger Then Return False
        lastRaised = value
        Return True
    End Function
End Class

Public Class PhidgetException
    Inherits Exception

    Public Sub New(message As String)
        MyBase.New(message)
    End Sub
End Class
