/*
 * Internal three-level severity scale; Error is the default value, zero.
 */
namespace GarreTo
{
    enum ExceptionType
    {
        Error,
        Warning,
        Info
    }
}
