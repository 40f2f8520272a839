Imports System
Imports System.Reflection
Imports System.Runtime.InteropServices

' Control general de un ensamblado se lleva a cabo a través del siguiente 
'conjunto de atributos. Cambie estos valores de atributo para modificar la información
' asociada a un ensamblado.

' Revisar los valores de los atributos del ensamblado

<Assembly: AssemblyTitle("norviVan")> 
<Assembly: AssemblyDescription("")> 
<Assembly: AssemblyCompany("quavoNo")> 
<Assembly: AssemblyProduct("norviVan")> 
<Assembly: AssemblyCopyright("Copyright © quavoNo 2018")> 
<Assembly: AssemblyTrademark("")> 

'Si establece ComVisible como false, los tipos de este ensamblado no estarán visibles 
' para los componentes COM.  Si necesita tener acceso a un tipo de este ensamblado desde 
'COM, establezca el atributo ComVisible como true en este tipo.
<Assembly: ComVisible(False)>

'El siguiente GUID sirve como ID de typelib del proyecto si se expone a COM
<Assembly: Guid("dc26f205-74dc-431d-aec0-243805596a51")> 
<Assembly: CLSCompliant(True)>

' La información de versión de un ensamblado consta de los cuatro valores siguientes:
'
'      Versión principal
'      Versión secundaria 
'      Número de compilación
'      Revisión
'

<Assembly: AssemblyVersion("1.0.0.0")> 
<Assembly: AssemblyFileVersion("1.0.0.0")>
