Public Class Singleton

    ' Declaramos una variable privada para que la use la clase que le ha
    ' enviado el Inner-Class
    Private Shared objSingleton As Singleton

    ' La misión de éste método es crear el objeto.
    Public Shared Function getInstance(ByVal cbo As ComboBox) As Singleton

        ' Esta función solo será llamada en caso de que el programador necesite
        ' el objeto, entonces el programador comprueba si el objeto está o no sin crear,
        ' y en caso de no estarlo crearlo.
        If objSingleton Is Nothing AndAlso cbo.SelectedIndex = 0 Then
            objSingleton = New Singleton()
        ElseIf objSingleton Is Nothing AndAlso cbo.SelectedIndex = 1 Then
            objSingleton = New Singleton()
        ElseIf objSingleton Is Nothing AndAlso cbo.SelectedIndex = 2 Then
            objSingleton = New Singleton()
        End If

        ' Ahora devolvemos la instancia
        Return objSingleton
    End Function
End Class
