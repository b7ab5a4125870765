/*
 * One void, parameterless call; any outcome lives in the implementer's own state.
 */
namespace GarreTo
{
    public interface ICalculate
    {
        void Calculate();
    }
}
