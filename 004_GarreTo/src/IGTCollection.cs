using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace GarreTo
{
    /// <summary>
    /// Interface from which all collections generated for this library extract.
    /// The main functionality is to expose the some IList functionality to the callers
    /// </summary>
    [Guid("0490E147-F2D2-4909-A4B8-3533D2F264D0")]
    [ComVisible(true)]
    public interface IGTCollection
    {
        int Count { get;}
        /// <summary>
        /// DispId -4 is the COM enumerator slot, so scripting clients can walk the collection with
        /// For Each.
        /// </summary>
        [DispId(-4)]
        IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 makes this the default member, so COM clients can write coll(i) without naming
        /// the indexer.
        /// </summary>
        [DispId(0), IndexerName("_Default")]
        object this[int index] { get;}
    }
}
