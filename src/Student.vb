''' <summary>
''' Stores a student's name and two integer test scores, and computes their mean once, when the
''' object is built.
''' </summary>
Public Class Student

    Private mstrName As String
    Private mintTest1 As Integer
    Private mintTest2 As Integer
    Private mdecAverage As Decimal

    Public Property Name() As Object
        Get
            Name = mstrName
        End Get
        Set(ByVal NewValue As Object)
            mstrName = NewValue
        End Set
    End Property

    Public Property Test1() As Object
        Get
            Test1 = mintTest1
        End Get
        Set(ByVal NewValue As Object)
            ' The Object value is converted to Integer at run time, so a non-numeric value raises
            ' an error here rather than at compile time.
            mintTest1 = NewValue
        End Set
    End Property

    Public Property Test2() As Object
        Get
            Test2 = mintTest2
        End Get
        Set(ByVal NewValue As Object)
            mintTest2 = NewValue
        End Set
    End Property

    Public ReadOnly Property Average() As Object
        Get
            Average = mdecAverage
        End Get
    End Property

    Public Sub New(ByVal strName As String, _
                   ByVal intTest1 As Integer, _
                   ByVal intTest2 As Integer)
        'sets property values at instantiation of object

        Name = strName
        Test1 = intTest1
        Test2 = intTest2
        ' Average is computed only here, so later changes to Test1 or Test2 leave it stale; scores
        ' 85 and 90 give 87.5.
        mdecAverage = (Test1 + Test2) / 2
    End Sub
End Class
