''' <summary>
''' Holds one angle with its pneumatic and spring torque, storing all three as text: the torque
''' setters round the Double to a whole number, and the getters convert the text back to Double.
''' </summary>
Public Class AngleVsTorque
    Private m_Angle As String
    Private m_PTorque As String
    Private m_STorque As String


    Public Property Angle() As String
        Get
            Return m_Angle
        End Get
        Set(ByVal Value As String)
            m_Angle = Value
        End Set
    End Property

    Public Property PTorque() As Double
        Get
            Return m_PTorque
        End Get
        Set(ByVal Value As Double)
            ' Rounds with no group separator, so 1234.6 is stored as "1235".
            m_PTorque = Format(Value, "###0")
        End Set
    End Property

    Public Property STorque() As Double
        Get
            Return m_STorque
        End Get
        Set(ByVal Value As Double)
            ' Adds the culture's group separator, so 1234.6 becomes "1,235" where commas group
            ' digits.
            m_STorque = Format(Value, "#,##0")
        End Set
    End Property


    Public Sub New(ByVal _Angle As String, ByVal _PnueTorque As String, ByVal _SpringTorque As String)
        Me.Angle = _Angle
        Me.PTorque = CDbl(_PnueTorque)
        Me.STorque = CDbl(_SpringTorque)
    End Sub

End Class
