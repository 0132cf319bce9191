''' <summary>
''' Holds one reagent record: a name, lot number, vial count, validation method, free text, and a
''' pair of fields each for the expiration, validation, received and opened dates. Each value sits
''' in a private field behind a read/write property. Only the two expiration getters cut the stored
''' value down to its date part; every other getter returns the value as it was set. isReagentEqual
''' reads through these properties, so a change to a getter also changes what counts as equal.
''' </summary>
Public Class Reagent
    Private str_name As String
    Private str_lotNumber As String

    ''' <summary>
    ''' The field is a Long, but it is written only through the Integer setter of NumberOfVials, so
    ''' the CInt in the getter always receives a value that fits.
    ''' </summary>
    Private int_numberOfVials As Long

    Private date_expiration As Date
    ''' <summary>
    ''' The fields ending in 2 have their own properties, but isReagentEqual never reads them, nor
    ''' the vial count.
    ''' </summary>
    Private date_expiration2 As Date
    Private date_validation As Date
    Private date_validation2 As Date
    Private date_received As Date
    Private date_received2 As Date
    Private date_dateOpened As Date
    Private date_dateOpened2 As Date

    Private str_validationMethod As String
    Private str_other As String

    Public Property Name() As String
        Get
            Return str_name
        End Get
        Set(ByVal Value As String)
            str_name = Value
        End Set
    End Property

    Public Property LotNumber() As String
        Get
            Return str_lotNumber
        End Get
        Set(ByVal Value As String)
            str_lotNumber = Value
        End Set
    End Property

    Public Property NumberOfVials() As Integer
        Get
            Return CInt(int_numberOfVials)
        End Get
        Set(ByVal Value As Integer)
            int_numberOfVials = Value
        End Set
    End Property


    Public Property ExpirationDate() As Date
        Get
            ' .Date drops the time of day: a value set at 14:30 on a given day comes back as
            ' midnight of that day. Two expirations on the same day therefore compare equal.
            Return date_expiration.Date
        End Get
        Set(ByVal Value As Date)
            date_expiration = Value
        End Set
    End Property
    Public Property ExpirationDate2() As Date
        Get
            Return date_expiration2.Date
        End Get
        Set(ByVal Value As Date)
            date_expiration2 = Value
        End Set
    End Property

    Public Property ValidationDate() As Date
        Get
            ' The value is returned with its time of day intact, so the equality check needs the
            ' two values to match exactly, time included.
            Return date_validation
        End Get
        Set(ByVal Value As Date)
            date_validation = Value
        End Set
    End Property
    Public Property ValidationDate2() As Date
        Get
            Return date_validation2
        End Get
        Set(ByVal Value As Date)
            date_validation2 = Value
        End Set
    End Property


    Public Property ReceivedDate() As Date
        Get
            Return date_received
        End Get
        Set(ByVal Value As Date)
            date_received = Value
        End Set
    End Property
    Public Property ReceivedDate2() As Date
        Get
            Return date_received2
        End Get
        Set(ByVal Value As Date)
            date_received2 = Value
        End Set
    End Property


    Public Property DateOpened() As Date
        Get
            Return date_dateOpened
        End Get
        Set(ByVal Value As Date)
            date_dateOpened = Value
        End Set
    End Property
    Public Property DateOpened2() As Date
        Get
            Return date_dateOpened2
        End Get
        Set(ByVal Value As Date)
            date_dateOpened2 = Value
        End Set
    End Property

    Public Property ValidationMethod() As String
        Get
            Return str_validationMethod
        End Get
        Set(ByVal Value As String)
            str_validationMethod = Value
        End Set
    End Property

    Public Property Other() As String
        Get
            Return str_other
        End Get
        Set(ByVal Value As String)
            str_other = Value
        End Set
    End Property

    ''' <summary>
    ''' The flag starts as true and is cleared on each mismatch without returning early, so every
    ''' check runs. ToUpper on both sides makes the text checks ignore case, so "lot7a" matches
    ''' "LOT7A". The argument and all four strings on both records must not be Nothing, because
    ''' calling ToUpper on Nothing throws a NullReferenceException.
    ''' </summary>
    Function isReagentEqual(ByVal reagent As Reagent) As Boolean
        'Checks to see if the reagent equals the parameter

        Dim isEqual As Boolean = True

        'Checking name
        If Me.Name.ToUpper() = reagent.Name.ToUpper() Then
        Else
            isEqual = False
        End If

        'Checking LotNumber
        If Me.LotNumber.ToUpper() = reagent.LotNumber.ToUpper() Then
        Else
            isEqual = False
        End If

        'Checking ValidationMethod
        If Me.ValidationMethod.ToUpper() = reagent.ValidationMethod.ToUpper() Then
        Else
            isEqual = False
        End If

        'Checking Other
        If Me.Other.ToUpper() = reagent.Other.ToUpper() Then
        Else
            isEqual = False
        End If

        'Checking dateOpened
        If (Me.DateOpened() = reagent.DateOpened()) Then
        Else
            isEqual = False
        End If
        'Checking ValidationDate
        If (Me.ValidationDate() = reagent.ValidationDate()) Then
        Else
            isEqual = False
        End If

        'Checking ReceivedDate
        If (Me.ReceivedDate() = reagent.ReceivedDate()) Then
        Else
            isEqual = False
        End If

        'Checking ExpirationDate
        If (Me.ExpirationDate() = reagent.ExpirationDate()) Then
        Else
            isEqual = False
        End If


        ' This is false if any of the eight checks differed; the vial count and the dates ending
        ' in 2 can differ without effect.
        Return isEqual
    End Function
End Class
