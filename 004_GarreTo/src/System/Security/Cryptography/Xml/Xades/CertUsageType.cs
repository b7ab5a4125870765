using System;

namespace System.Security.Cryptography.Xml.Xades
{
	/// <summary>
	/// Certificate use; decryption requires the private key, while verification needs only the
	/// public one.
	/// </summary>
	[Serializable]
	internal enum CertUsageType
	{
		/// <summary>
		/// To be used for data verification. Just the public key is required.
		/// </summary>
		Verification,
		/// <summary>
		/// To be used for data decryption. The private key must be present.
		/// </summary>
		Decryption
	}
}
