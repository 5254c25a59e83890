<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("AppTests")>
