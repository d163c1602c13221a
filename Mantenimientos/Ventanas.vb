' The module windows that the menu opens, each in its namespace; Mantenimiento does the work.

Namespace Global.ConfRegional
    ''' <summary>
    ''' Passing its own type as T gives this class its own shared abierto field in Mantenimiento, so
    ''' each window kind keeps a separate single instance. Its namespace, ConfRegional, is both the
    ''' title and the table read, as Select * from ConfRegional.
    ''' </summary>
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.Clientes
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.Servicios
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.Empleados
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.Proveedores
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.PackServicios
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.PackSPA
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.Marcas
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.Talleres
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.Tallas
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.Colores
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.Arreglos
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.Secciones
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.FormasPago
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.Temporadas
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.Razas
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
End Namespace

Namespace Global.Productos
    ''' <summary>
    ''' The table read is Productos. The colour key is the assembly name followed by the full type
    ''' name, here Productos.frm_Principal, so each of the three Productos windows keeps its own
    ''' theme.
    ''' </summary>
    Public Class frm_Principal
        Inherits Mantenimiento(Of frm_Principal)
    End Class
    ''' <summary>
    ''' It shares the Productos namespace, so it reads and writes the same Productos table under the
    ''' same title as frm_Principal. Yet as a separate T it is a separate single instance and can be
    ''' open beside it.
    ''' </summary>
    Public Class frm_PrincipalTextil
        Inherits Mantenimiento(Of frm_PrincipalTextil)
    End Class
    Public Class frm_PrincipalPanaderia
        Inherits Mantenimiento(Of frm_PrincipalPanaderia)
    End Class
End Namespace

Namespace Global.Genero
    ''' <summary>
    ''' Only the colour key sees the class name, so this window still reads table Genero like the
    ''' others read theirs.
    ''' </summary>
    Public Class frmPrincipal
        Inherits Mantenimiento(Of frmPrincipal)
    End Class
End Namespace

Namespace Global.Autor
    Public Class frmPrincipal
        Inherits Mantenimiento(Of frmPrincipal)
    End Class
End Namespace

Namespace Global.Editorial
    Public Class frmPrincipal
        Inherits Mantenimiento(Of frmPrincipal)
    End Class
End Namespace

Namespace Global.Lengua
    Public Class frmPrincipal
        Inherits Mantenimiento(Of frmPrincipal)
    End Class
End Namespace
