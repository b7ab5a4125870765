using System;
using System.Reflection;
using System.Runtime.Serialization;

namespace GarreTo
{
    /// <summary>
    /// Resuelve los tipos de la copia binaria de Impuesto.Clone en este ensamblado, aunque se cargue
    /// desde COM fuera de la ruta de búsqueda del programa.
    /// </summary>
    internal sealed class LocalAssemblyBinder : SerializationBinder
    {
        public override Type BindToType(string assemblyName, string typeName)
        {
            Type tipo = Assembly.GetExecutingAssembly().GetType(typeName);
            return tipo ?? Type.GetType(typeName + ", " + assemblyName);
        }
    }
}
