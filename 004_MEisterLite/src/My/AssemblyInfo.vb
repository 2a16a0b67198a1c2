Imports System.Reflection
Imports System.Runtime.CompilerServices

' アセンブリ情報 (製品名はレジストリのキー名 SOFTWARE\AldaDex\MEisterLE にも使われる)
<Assembly: AssemblyTitle("MEisterLE")>
<Assembly: AssemblyProduct("MEisterLE")>
<Assembly: AssemblyCompany("AldaDex")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: InternalsVisibleTo("MEister.Tests")>
