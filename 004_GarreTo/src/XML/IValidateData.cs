/*
 * Internal contract for objects that check their own data in Validate.
 */
namespace GarreTo.XML
{
	interface IValidateData
	{
		void Validate();
	}
}
