// The four types that AlgorithmOids.cs, Inter_SignMessage.cs and NativeCrypto.cs use, written for
// MelneNix from those callers.
using System;

namespace EASendMail
{
    /// <summary>
    /// Members take implicit values in declaration order, from 0 for ENCRYPTION_ALGORITHM_RC2 to 12
    /// for RAES_OAEP_256, so inserting or reordering a member shifts the numbers of all members
    /// after it.
    /// </summary>
    internal enum EncryptionAlgorithmType
    {
        ENCRYPTION_ALGORITHM_RC2, ENCRYPTION_ALGORITHM_RC4, ENCRYPTION_ALGORITHM_DES, ENCRYPTION_ALGORITHM_3DES,
        ENCRYPTION_ALGORITHM_AES128, ENCRYPTION_ALGORITHM_AES192, ENCRYPTION_ALGORITHM_AES256,
        RAES_PKCS1_v15_128, RAES_PKCS1_v15_192, RAES_PKCS1_v15_256, RAES_OAEP_128, RAES_OAEP_192, RAES_OAEP_256
    }

    internal enum SignatureHashAlgorithmType { SHA1, SHA256, SHA384, SHA512, MD5 }

    internal enum SignatureHashEncryptionType { PKCS1_v15, RSA_SSA_PSS }

    /// <summary>
    /// Cert and ChainCert are raw native handles; this class has no methods, so it neither
    /// duplicates nor frees them, and whoever fills it in owns their lifetime.
    /// </summary>
    internal class CertAndChain
    {
        public IntPtr Cert;
        public IntPtr[] ChainCert;
        public SignatureHashEncryptionType SigningType;
        public SignatureHashAlgorithmType SignatureHashType;
        public bool bIncludeSigningTime;
    }
}
