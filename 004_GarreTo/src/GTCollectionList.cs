using System.Collections;
using System.Collections.ObjectModel;
using System.Runtime.InteropServices;

namespace GarreTo
{
    /// <summary>
    /// Lista tipada de los elementos de la factura (líneas, descuentos, vencimientos...).
    /// Se expone a los clientes como IGTCollection: número de elementos, enumerador e índice.
    /// </summary>
    [ComVisible(true)]
    [ClassInterface(ClassInterfaceType.None)]
    public class GTCollectionList<T> : Collection<T>, IGTCollection
    {
        IEnumerator IGTCollection.GetEnumerator()
        {
            return GetEnumerator();
        }

        object IGTCollection.this[int index]
        {
            get { return this[index]; }
        }
    }
}
