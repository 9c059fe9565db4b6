/*
 * Declares the crypt32 and advapi32 functions and the sequential-layout structures that the CMS
 * code marshals, plus two hashing helpers. ComputeMd5Hash hashes data followed by extraData with
 * the managed MD5 provider and, if that throws, falls back to ComputeNativeHash, which runs the
 * same input through a CryptoAPI hash object in a verify-only provider context. Field order in
 * each structure matters, because LayoutKind.Sequential lays fields out in declaration order and
 * the native functions read them by position.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Security.Cryptography;

namespace EASendMail
{
    /// <summary>
    /// Sealed container of static imports, structures and CryptoAPI flag values that other classes
    /// pass through unchanged.
    /// </summary>
    internal sealed class NativeCrypto
    {
        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern IntPtr PFXImportCertStore(ref DataBlob pPFX, IntPtr password, uint dwFlags);

        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CertCloseStore(IntPtr hCertStore, uint dwFlags);

        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern IntPtr CertCreateCertificateContext(uint dwCertEncodingType, IntPtr pbCertEncoded, uint cbCertEncoded);

        /// <summary>
        /// Overload taking the find parameter as a raw pointer, for find types whose parameter is
        /// not a blob.
        /// </summary>
        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern IntPtr CertFindCertificateInStore(IntPtr hCertStore, uint dwCertEncodingType, uint dwFindFlags, uint dwFindType, IntPtr pvFindPara, IntPtr pPrevCertContext);

        /// <summary>
        /// Overload taking the find parameter as a DataBlob value instead of a pointer.
        /// </summary>
        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern IntPtr CertFindCertificateInStore(IntPtr hCertStore, uint dwCertEncodingType, uint dwFindFlags, uint dwFindType, DataBlob pvFindPara, IntPtr pPrevCertContext);

        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern IntPtr CertFindChainInStore(IntPtr hCertStore, uint dwCertEncodingType, uint dwFindFlags, uint dwFindType, IntPtr pvFindPara, IntPtr pPrevChainContext);

        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CertCompareCertificate(uint dwCertEncodingType, IntPtr pCertId1, IntPtr pCertId2);

        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CertFreeCertificateContext(IntPtr pCertContext);

        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern IntPtr CertDuplicateCertificateContext(IntPtr pCertContext);

        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern IntPtr CertDuplicateStore(IntPtr hCertStore);

        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern IntPtr CertOpenStore(IntPtr lpszStoreProvider, uint dwEncodingType, IntPtr hCryptProv, uint dwFlags, IntPtr pvPara);

        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CertGetCertificateContextProperty(IntPtr pCertContext, uint dwPropId, IntPtr pvData, ref uint pcbData);

        /// <summary>
        /// Wide-character entry point, declared with Unicode marshalling instead of CharSet.Auto.
        /// </summary>
        [DllImport("crypt32.dll", CharSet = CharSet.Unicode, SetLastError = true)]
        public static extern IntPtr CertOpenSystemStoreW(IntPtr hProv, IntPtr szSubsystemProtocol);

        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern IntPtr CertGetIssuerCertificateFromStore(IntPtr hCertStore, IntPtr pSubjectContext, IntPtr pPrevIssuerContext, ref uint pdwFlags);

        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptAcquireCertificatePrivateKey(IntPtr pCert, uint dwFlags, IntPtr pvReserved, ref IntPtr phCryptProv, ref uint pdwKeySpec, IntPtr pfCallerFreeProv);

        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptEncodeObject(uint dwCertEncodingType, IntPtr lpszStructType, IntPtr pvStructInfo, IntPtr pbEncoded, ref uint pcbEncoded);

        [DllImport("crypt32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptDecodeObject(uint dwCertEncodingType, IntPtr lpszStructType, IntPtr pbEncoded, uint cbEncoded, uint dwFlags, IntPtr pvStructInfo, ref uint pcbStructInfo);

        [DllImport("crypt32.dll", CharSet = CharSet.Unicode, SetLastError = true)]
        public static extern uint CertNameToStrW(uint dwCertEncodingType, IntPtr pName, uint dwStrType, IntPtr psz, uint csz);

        /// <summary>
        /// ANSI entry point: container and provider names are marshalled as ANSI strings, and a
        /// null string passes a null pointer, selecting the default container or provider.
        /// </summary>
        [DllImport("advapi32.dll", CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern bool CryptAcquireContextA(ref IntPtr phProv, string pszContainer, string pszProvider, uint dwProvType, uint dwFlags);

        [DllImport("advapi32.dll", CharSet = CharSet.Unicode, SetLastError = true)]
        public static extern bool CryptAcquireContextW(ref IntPtr phProv, IntPtr pszContainer, IntPtr pszProvider, uint dwProvType, uint dwFlags);

        [DllImport("advapi32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptReleaseContext(IntPtr hProv, uint dwFlags);

        [DllImport("advapi32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptCreateHash(IntPtr hProv, uint algId, IntPtr hKey, uint dwFlags, ref IntPtr phHash);

        [DllImport("advapi32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptHashData(IntPtr hHash, IntPtr pbData, uint dwDataLen, uint dwFlags);

        [DllImport("advapi32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptHashData(IntPtr hHash, byte[] pbData, uint dwDataLen, uint dwFlags);

        [DllImport("advapi32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptSignHash(IntPtr hHash, uint dwKeySpec, IntPtr sDescription, uint dwFlags, IntPtr pbSignature, ref uint pdwSigLen);

        [DllImport("advapi32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptDestroyHash(IntPtr hHash);

        [DllImport("advapi32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptGetHashParam(IntPtr hHash, uint dwParam, byte[] pbData, ref uint pdwDataLen, uint dwFlags);

        [DllImport("advapi32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptDestroyKey(UIntPtr hKey);

        [DllImport("advapi32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptImportKey(IntPtr hProv, byte[] pbData, uint dwDataLen, UIntPtr hPubKey, uint dwFlags, ref UIntPtr phKey);

        [DllImport("advapi32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptGetUserKey(IntPtr hProv, uint dwKeySpec, ref UIntPtr phUserKey);

        [DllImport("advapi32.dll", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptExportKey(UIntPtr hKey, UIntPtr hExpKey, uint dwBlobType, uint dwFlags, [In, Out] byte[] pbData, ref uint pdwDataLen);

        /// <summary>
        /// Binds the name CryptAcquireContextW2 to the wide CryptAcquireContextW entry point so
        /// that managed strings can be passed instead of raw pointers.
        /// </summary>
        [DllImport("advapi32.dll", EntryPoint = "CryptAcquireContextW", CharSet = CharSet.Auto, SetLastError = true)]
        public static extern bool CryptAcquireContextW2(ref IntPtr phProv, string pszContainer, string pszProvider, uint dwProvType, uint dwFlags);

        /// <summary>
        /// Hashes data, then extraData, with a CryptoAPI hash object and returns the digest bytes.
        /// algId 0 is treated as MD5, SHA-256 switches to the AES-capable provider, and other ids
        /// use the full RSA provider type with its default provider. Returns null for null or empty
        /// data; on any API failure the hash and context are released before a Win32Exception with
        /// the saved error code is thrown.
        /// </summary>
        internal static byte[] ComputeNativeHash(uint algId, byte[] data, byte[] extraData)
        {
            IntPtr hProv = IntPtr.Zero;
            const uint PROV_RSA_FULL = 1;
            const uint PROV_RSA_AES = 24;
            uint provType = PROV_RSA_FULL;
            string provName = null;
            const uint CRYPT_NEWKEYSET = 0x00000008;
            // CRYPT_VERIFYCONTEXT asks for a context without a private key container, which is
            // enough for hashing.
            const uint CRYPT_VERIFYCONTEXT = 0xF0000000;
            const uint CALG_SHA_256 = 0x0000800C;
            const uint CALG_MD5 = 0x00008003;

            if (algId == 0)
            {
                algId = CALG_MD5;
            }

            if (algId == CALG_SHA_256)
            {
                provName = "Microsoft Enhanced RSA and AES Cryptographic Provider";
                provType = PROV_RSA_AES;
            }

            // If the verify-only attempt fails, one more attempt adds CRYPT_NEWKEYSET before
            // throwing.
            bool acquired = CryptAcquireContextA(ref hProv, null, provName, provType, CRYPT_VERIFYCONTEXT);
            if (!acquired)
            {
                acquired = CryptAcquireContextA(ref hProv, null, provName, provType, CRYPT_NEWKEYSET | CRYPT_VERIFYCONTEXT);
                if (!acquired)
                {
                    throw new Win32Exception();
                }
            }

            IntPtr hHash = IntPtr.Zero;
            if (!CryptCreateHash(hProv, algId, IntPtr.Zero, 0, ref hHash))
            {
                // The error code is read before CryptReleaseContext, since that call could
                // overwrite the last Win32 error.
                int error = GetLastWin32Error();
                CryptReleaseContext(hProv, 0);
                throw new Win32Exception(error);
            }

            // The empty check runs after the hash object exists, so both are released first;
            // extraData alone is never hashed, and null here means empty input rather than an API
            // failure.
            if (data == null || data.Length == 0)
            {
                CryptDestroyHash(hHash);
                CryptReleaseContext(hProv, 0);
                return null;
            }

            if (!CryptHashData(hHash, data, (uint)data.Length, 0))
            {
                int error = GetLastWin32Error();
                CryptDestroyHash(hHash);
                CryptReleaseContext(hProv, 0);
                throw new Win32Exception(error);
            }

            // extraData is hashed only when non-empty, continuing the same hash so the digest
            // covers data followed by extraData.
            if (extraData != null && extraData.Length > 0 &&
                !CryptHashData(hHash, extraData, (uint)extraData.Length, 0))
            {
                int error = GetLastWin32Error();
                CryptDestroyHash(hHash);
                CryptReleaseContext(hProv, 0);
                throw new Win32Exception(error);
            }

            // The 128-byte buffer bounds the digest length; CryptGetHashParam overwrites hashSize
            // with the actual length, e.g. 16 for MD5 or 32 for SHA-256, and the copy below trims
            // to it.
            byte[] buffer = new byte[128];
            uint hashSize = 128;
            // HashValueParam requests the final digest value from the hash object.
            if (!CryptGetHashParam(hHash, HashValueParam, buffer, ref hashSize, 0))
            {
                int error = GetLastWin32Error();
                CryptDestroyHash(hHash);
                CryptReleaseContext(hProv, 0);
                throw new Win32Exception(error);
            }

            byte[] hash = new byte[hashSize];
            Buffer.BlockCopy(buffer, 0, hash, 0, (int)hashSize);
            CryptDestroyHash(hHash);
            CryptReleaseContext(hProv, 0);
            return hash;
        }

        /// <summary>
        /// Computes MD5 over data followed by extraData with the managed provider, using a single
        /// ComputeHash call when extraData is null or empty. algId is used only by the native
        /// fallback: any exception on the managed path is swallowed and ComputeNativeHash runs
        /// instead, where algId 0 again means MD5 but another id selects that algorithm.
        /// </summary>
        internal static byte[] ComputeMd5Hash(uint algId, byte[] data, byte[] extraData)
        {
            try
            {
                MD5CryptoServiceProvider md5 = new MD5CryptoServiceProvider();
                if (extraData == null || extraData.Length == 0)
                {
                    // If data is null, ComputeHash throws, the catch below swallows it, and the
                    // native fallback returns null for the empty input.
                    byte[] hash = md5.ComputeHash(data);
                    md5.Clear();
                    return hash;
                }

                // TransformBlock feeds data without finishing; its output copy goes back into data
                // at the same offset, leaving the contents unchanged, and TransformFinalBlock then
                // adds extraData and completes Hash.
                md5.TransformBlock(data, 0, data.Length, data, 0);
                md5.TransformFinalBlock(extraData, 0, extraData.Length);
                byte[] result = md5.Hash;
                md5.Clear();
                return result;
            }
            catch (Exception)
            {
            }

            // Reached only when the managed attempt threw.
            return ComputeNativeHash(algId, data, extraData);
        }

        /// <summary>
        /// Meaningful only right after a call to an import declared with SetLastError = true, such
        /// as the CryptoAPI failures in ComputeNativeHash.
        /// </summary>
        public static int GetLastWin32Error()
        {
            return Marshal.GetLastWin32Error();
        }

        /// <summary>
        /// Length-plus-pointer blob used in this code for algorithm parameters and for the encoded
        /// attribute value built by AddSigningTime.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct IntegerBlob
        {
           public int    DataLength;
           public IntPtr DataPointer;
        }

        [StructLayout(LayoutKind.Sequential)]
        public struct PublicKeyInfo
        {
            public AlgorithmIdentifier Algorithm;
            public BitBlob PublicKey;
        }

        [StructLayout(LayoutKind.Sequential)]
        public struct FileTime
        {
            public UInt32 LowDateTime;
            public UInt32 HighDateTime;
        }

        /// <summary>
        /// ObjectId is a string field, so the default ANSI marshalling converts the dotted OID to
        /// an unmanaged string whenever an enclosing structure is passed to native code.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct AlgorithmIdentifier
        {
            public string ObjectId;
            public IntegerBlob Parameters;
        }

        [StructLayout(LayoutKind.Sequential)]
        public struct ProviderInfo
        {
            public uint Flags;
            public IntPtr ContainerName;
            public uint ProviderType;
            public IntPtr ProviderName;
            public IntPtr Reserved;
        }

        /// <summary>
        /// SignMessageNative sets StructSize from Marshal.SizeOf of this struct, so every field
        /// here, down to SignatureAlgorithmParams, is counted in the size crypt32 is told.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct SignMessagePara
        {
            public uint StructSize;
            public uint EncodingType;
            public IntPtr SigningCertificate;
            public AlgorithmIdentifier HashAlgorithm;
            public IntPtr HashAuxInfo;
            public uint CertificateCount;
            public IntPtr Certificates;
            public uint AuthAttributeCount;
            public IntPtr AuthAttributes;
            public uint UnauthAttributeCount;
            public IntPtr UnauthAttributes;
            public uint Flags;
            public IntPtr InnerContentType;
            public uint HashOptions;
            public uint ReservedFlags;
            public AlgorithmIdentifier SignatureAlgorithm;
            public IntPtr SignatureAlgorithmParams;
        }

        [StructLayout(LayoutKind.Sequential)]
        public struct DataBlob
        {
            public uint DataLength;
            public IntPtr DataPointer;
        }

        /// <summary>
        /// Passed by ref to CryptEncryptMessage, with StructSize set from Marshal.SizeOf of this
        /// layout.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct EncryptMessagePara
        {
            public uint StructSize;
            public uint EncodingType;
            public IntPtr CryptProvider;
            public AlgorithmIdentifier ContentEncryptionAlgorithm;
            public IntPtr AuxInfo;
            public uint RecipientFlags;
            public uint Options;
        }

        [StructLayout(LayoutKind.Sequential)]
        public struct CertificateInfo
        {
            public uint Version;
            public IntegerBlob SerialNumber;
            public AlgorithmIdentifier SignatureAlgorithm;
            public IntegerBlob Issuer;
            public FileTime NotBefore;
            public FileTime NotAfter;
            public IntegerBlob Subject;
            public PublicKeyInfo SubjectPublicKeyInfo;
            public BitBlob IssuerUniqueId;
            public BitBlob SubjectUniqueId;
            public uint ExtensionCount;
            public IntPtr Extensions;
        }

        /// <summary>
        /// ObjectId is a raw pointer, so the OID string's lifetime is handled by hand:
        /// AddSigningTime allocates it and FreeSigningTime frees it.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct CryptAttribute
        {
            public IntPtr ObjectId;
            public uint ValueCount;
            public IntPtr Values;
        }

        /// <summary>
        /// Adds UnusedBits, the count of padding bits in the last byte, after the length and
        /// pointer.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public struct BitBlob
        {
            public uint DataLength;
            public IntPtr DataPointer;
            public Int32 UnusedBits;
        }

        [StructLayout(LayoutKind.Sequential)]
        public struct ChainFindParams
        {
            public IntPtr UsageRequest;
            public IntPtr Policy;
            public uint Flags;
            public uint Timeout;
            public uint ReservedFlags;
            public IntPtr AdditionalStores;
            public uint StoreCount;
        }

        public static readonly uint CryptFlagsAll = 7;

        public static readonly uint CryptKeyExchangeFlag = 1;

        /// <summary>
        /// Parameter id passed to CryptGetHashParam in ComputeNativeHash to read the digest.
        /// </summary>
        public static readonly uint HashValueParam = 0x0002;

        /// <summary>
        /// Same value as the private flag of that name in NativeCmsOperations.
        /// </summary>
        public static readonly uint CRYPT_MACHINE_KEYSET = 0x00000020;

        public static readonly uint CRYPT_USER_KEYSET = 0x00001000;

        public static readonly uint CryptSilentFlag = 1;

        public static readonly uint CryptDeleteKeysetFlag = 2;

        /// <summary>
        /// Combined with Pkcs7AsnEncoding as the encoding type for each native message and encode
        /// call in the CMS code.
        /// </summary>
        public static readonly uint X509AsnEncoding = 0x00000001;

        public static readonly uint Pkcs7AsnEncoding = 0x00010000;

        /// <summary>
        /// Same string as the MD5 branch of AlgorithmOids.GetHashOid.
        /// </summary>
        public static string Md5Oid = "1.2.840.113549.2.5";
    }
}
