Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------
    'para el tipo de organizacion
    '-----------------------------------------------------------------
    'Ubicacion del predio
    ''' <summary>
    ''' This is the only Public control field, so code in other assemblies can read or replace it;
    ''' narrowing it to Friend would break any such caller.
    ''' </summary>
    Public WithEvents txt_Nombre_Calle As System.Windows.Forms.TextBox
    '-----------------------------------------------------------------
    'Caracteristicas del predio
End Class
