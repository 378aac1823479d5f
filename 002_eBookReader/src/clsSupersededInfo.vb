''' <summary>
''' Serializable class whose only state is a private Hashtable.
''' </summary>
<Serializable()>
Public Class clsSupersededInfo
    Private m_objSupersedesInfo As Hashtable
End Class
