Module Variables_publicas
    Public idconfiguracion
    Public Hacersonaraiiniciar 'si esta habilitado para que suene el sonido al inicario el combate
    Public Sonaraiiniciar 'numero del sonido
    Public Hacersonidopunto 'si esta habilitado para que suene el sonido cuando lleguen los puntos
    Public Sonido_punto 'numero del sonido

    Public Nrounds As String 'Numero de rounds
    Public Duracion_rounds 'Duracion de los rounds
    Public Segundosdescanso 'Tiempo de descanso entre rounds
    Public Arbitros 'Numero de arbitros que deben presionar el boton simultaneamente
    Public Coincidencia 'Validar que el numero de arbitros que presionaron el boton coincidan + el tiempo en milisegundos
    'Cambia el punto a oro cuando los rounds coinciden. Recibe 1 y 0
    Public Puntoorovar
    'Cambia las categorias a infantiles. Recibe 1 y 0
    Public Preinfantilesvas As String
    'cambia el estado de la conexion para guardar o no en la base de datos
    Public Coneccionvar As String
    Public ncanchas_var As String
    'Textos y numeros para la pagina web
    Public Urlserver As String
    Public Tiempocoincidencia
    Public Minpetos As String
    Public Cronometrista As String
    Public Juez1_var As String
    Public Juez2_var As String
    Public Juez3_var As String
    Public Juez4_var As String
    Public Juezcentral_var As String
    Public numCombate_var As String
    'Cronometrista
    'jueces ceros
    Public Cronometrista_var As String
    Public Juez1_var_var As String
    Public Juez2_var_var As String
    Public Juez3_var_var As String
    Public Juez4_var_var As String
    Public Juezcentral_var_var As String
    
 
    Public bits_var As Integer ' bits de resolucion
    Public Ejex_var As Integer ' eje x
    Public Ejey_var As Integer 'eje y
    Public bits_var_predeterminado As Integer 'bits de resolucion
    Public Ejex_var_predeterminado As Integer
    Public Ejey_var_predeterminado As Integer
    Public Puertocomvar As String 'puerto de conexion
    Public Cuentaregresivavar As String 'variable utilizada para refrescar la vista de combate

    Public ipservidor As String 'IP del servidor de donde traer la configuracio
    Public userservidor As String 'Usuario para entrar al servidor de donde traer la configuracion 
    Public passwordservidor As String 'Contraseña para entrar al servidor de donde traer la configuracion
End Module
