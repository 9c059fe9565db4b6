/*
 * Builds CMS enveloped (encrypted) and signed messages from raw certificate context handles.
 * CmsMessageBuilder uses the managed System.Security.Cryptography.Pkcs classes, except that a
 * CertAndChain whose SigningType is RSA_SSA_PSS is sent to NativeCmsOperations, which calls the
 * Windows crypt32 CryptSignMessage and CryptEncryptMessage functions directly. Both paths take
 * their algorithm OIDs from AlgorithmOids. The native paths use the two-call pattern of querying
 * the output size with a null buffer, then filling a buffer of that size, and they release the
 * provider context and the data and certificate buffers in finally blocks.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.Security.Cryptography;
using System.Security.Cryptography.Pkcs;
using System.Security.Cryptography.X509Certificates;

namespace EASendMail
{

    /// <summary>
    /// Holds only static methods and no state; each call builds its message from the arguments
    /// alone.
    /// </summary>
    internal class CmsMessageBuilder
    {
        /// <summary>
        /// Adds one CmsRecipient per certificate handle, encrypts under the content-encryption
        /// algorithm whose OID AlgorithmOids picks, and returns the DER-encoded EnvelopedCms. certs
        /// and data must not be null, since certs.Length is read and data is wrapped without
        /// checks.
        /// </summary>
        public static byte[] EncryptMessage(IntPtr[] certs, 
            byte[] data, 
            EncryptionAlgorithmType EncryptionAlgorithm )
        {
            // ContentInfo(byte[]) uses the plain data content type, so the envelope carries data
            // as opaque bytes.
            ContentInfo content = new ContentInfo(data);

            CmsRecipientCollection recipients = new CmsRecipientCollection();

            int numCerts = certs.Length;
            for (int j = 0; j < numCerts; j++)
            {
                // Each element is treated as a native certificate context pointer; no
                // SubjectIdentifierType is given, so the library default identifies each
                // recipient.
                X509Certificate2 recipientCert = new X509Certificate2(certs[j]);

                CmsRecipient recipient = new CmsRecipient(recipientCert);

                recipients.Add(recipient);
            }
            
            // Only the OID is supplied to AlgorithmIdentifier, with no explicit key length; for
            // example ENCRYPTION_ALGORITHM_AES256 and RAES_OAEP_256 both produce the same
            // identifier here.
            EnvelopedCms envelopedCms = new EnvelopedCms(content, new
                AlgorithmIdentifier(
                     new Oid(AlgorithmOids.GetEncryptionOid(EncryptionAlgorithm))));

            // Only the three PKCS#1 v1.5 RSAES values pass this test; the OAEP values get no extra
            // attribute, and the document name written is the fixed string "a".
            if (IsRsaes(EncryptionAlgorithm))
            {
                // add document name attribute for compitable with CMS/PKCS v1.5 decryption client
                envelopedCms.UnprotectedAttributes.Add(new Pkcs9DocumentName("a"));
            }
            
            // The attribute is added before Encrypt so that it is part of the envelope that
            // Encrypt produces and Encode then serializes.
            envelopedCms.Encrypt(recipients);

            return envelopedCms.Encode();
        }

 
        /// <summary>
        /// Forwards to the native CryptSignMessage implementation, so the PSS path bypasses
        /// SignedCms and CmsSigner entirely.
        /// </summary>
        private static byte[] SignMessageWithRSA_PSS(CertAndChain cert, byte[] data, bool detached)
        {
            return NativeCmsOperations.SignMessageNative(cert, data, detached);
        }

        /// <summary>
        /// Returns a DER-encoded SignedCms over data, with the content embedded unless detached is
        /// true. Only SigningType RSA_SSA_PSS takes the native path; every other signing type uses
        /// CmsSigner with the digest OID that GetHashOid derives from cert.SignatureHashType.
        /// </summary>
        public static byte[] SignMessage(CertAndChain cert, byte[] data, bool detached)
        {
            if (cert.SigningType == SignatureHashEncryptionType.RSA_SSA_PSS)
            {
                return SignMessageWithRSA_PSS(cert, data, detached);
            }

            ContentInfo content = new ContentInfo(data);

            SignedCms signedCms = new SignedCms(content, detached);

            CmsSigner cmsSigner = new CmsSigner();

            // cert.Cert is a native certificate context handle; ComputeSignature needs the private
            // key associated with it to sign.
            cmsSigner.Certificate = new X509Certificate2(cert.Cert);

            cmsSigner.DigestAlgorithm = new Oid(AlgorithmOids.GetHashOid(cert.SignatureHashType));

            // Chain certificates are added as extra certificates to embed; cert.ChainCert must be
            // non-null because its Length is read directly, but it may be empty.
            for (int i = 0; i < cert.ChainCert.Length; i++)
            {
                cmsSigner.Certificates.Add(new X509Certificate2(cert.ChainCert[i]));
            }

            // Added as a signed attribute, so the time is covered by the signature; the
            // parameterless Pkcs9SigningTime takes the current time.
            if (cert.bIncludeSigningTime)
            {
                Pkcs9SigningTime signingTime = new Pkcs9SigningTime();
                cmsSigner.SignedAttributes.Add(signingTime);
            }
            
            try
            {
                // WholeChain makes ComputeSignature build a chain for the signer certificate and
                // embed it, which can fail when the chain cannot be built.
                cmsSigner.IncludeOption = X509IncludeOption.WholeChain;
                signedCms.ComputeSignature(cmsSigner);
            }
            catch
            {
                // Any exception from the whole-chain attempt triggers one retry: the extra
                // certificates are dropped, the signer certificate is re-created from the same
                // handle, and only the end certificate is embedded. An exception from this retry
                // propagates to the caller.
                cmsSigner.Certificates.Clear();
                cmsSigner.Certificate = new X509Certificate2(cert.Cert);
                cmsSigner.IncludeOption = X509IncludeOption.EndCertOnly;
                signedCms.ComputeSignature(cmsSigner);
            }

            // With detached true the encoded message omits the content, which must then travel
            // separately for the signature to be verified.
            return signedCms.Encode();
        }


        /// <summary>
        /// Returns true only for RAES_PKCS1_v15_128, _192 and _256; the OAEP values and all
        /// symmetric-only values return false.
        /// </summary>
        private static bool IsRsaes(EncryptionAlgorithmType EncryptionAlgorithm)
        {
            bool isRaes = false;
            switch (EncryptionAlgorithm)
            {
                case EncryptionAlgorithmType.RAES_PKCS1_v15_128:
                case EncryptionAlgorithmType.RAES_PKCS1_v15_192:
                case EncryptionAlgorithmType.RAES_PKCS1_v15_256:
                    isRaes = true;
                    break;
            }

            return isRaes;
        }
    }

    /// <summary>
    /// Direct crypt32 and advapi32 path for signing and encrypting. Callers pass raw certificate
    /// context handles, which are written into native structures and are not freed here.
    /// </summary>
    internal class NativeCmsOperations
    {
        /// <summary>
        /// pbSignedBlob may be null on a first call, in which case crypt32 only writes the required
        /// size into pcbSignedBlob; a second call fills the buffer.
        /// </summary>
        [DllImport("crypt32.dll", CallingConvention = System.Runtime.InteropServices.CallingConvention.StdCall, SetLastError = true, CharSet = CharSet.Auto)]
        public static extern bool CryptSignMessage(
            ref NativeCrypto.SignMessagePara pSignPara,
            bool detached,
            UInt32 toBeSigned,
            IntPtr[] rgpbToBeSigned,
            uint[] rgcbToBeSigned,
            [In, Out] Byte[] pbSignedBlob,
            ref UInt32 pcbSignedBlob);

        /// <summary>
        /// Follows the same size-query convention as CryptSignMessage: a null pbEncryptedBlob
        /// returns the needed length in pcbEncryptedBlob.
        /// </summary>
        [DllImport("crypt32.dll", CallingConvention = System.Runtime.InteropServices.CallingConvention.StdCall, SetLastError = true, CharSet = CharSet.Auto)]
        public static extern bool CryptEncryptMessage(
                ref NativeCrypto.EncryptMessagePara pEncryptPara,
                UInt32 cRecipientCert,
                IntPtr[] rgpRecipientCert,
                byte[] pbToBeEncrypted,
                UInt32 cbToBeEncrypted,
                [In, Out] byte[] pbEncryptedBlob,
                ref UInt32 pcbEncryptedBlob);

        /// <summary>
        /// CryptoAPI flag that makes CryptAcquireContextA use the machine key set instead of the
        /// current user's.
        /// </summary>
        private static readonly uint CRYPT_MACHINE_KEYSET = 0x00000020;
        
        /// <summary>
        /// CryptoAPI flag that asks CryptAcquireContextA to create a new key container.
        /// </summary>
        private static readonly uint CRYPT_NEWKEYSET = 0x00000008;
        
        /// <summary>
        /// Provider type used by EncryptMessage for DES, 3DES, RC4 and the enum's default value,
        /// together with a null provider name, which selects the type's default provider.
        /// </summary>
        public static readonly uint ProviderRsaFull = 1;
        
        public static readonly string BaseProviderName = "Microsoft Base Cryptographic Provider v1.0";
        
        /// <summary>
        /// Provider type paired with EnhancedProviderName for the algorithms that EncryptMessage
        /// does not keep on ProviderRsaFull.
        /// </summary>
        public static readonly uint ProviderRsaAes = 24;

        public static readonly string EnhancedProviderName = "Microsoft Enhanced RSA and AES Cryptographic Provider";

        /// <summary>
        /// Tries four flag combinations in order, plain, new key set, machine key set, then machine
        /// plus new key set, and returns the first context acquired for the default container of
        /// provName; a null provName selects the type's default provider. The caller must release
        /// the returned handle with CryptReleaseContext.
        /// </summary>
        private static IntPtr GetProviderContext(uint prov, string provName)
        {
            IntPtr hCryptProv = new System.IntPtr(0);

            uint[] dwFlags = new uint[] {0,                   
                CRYPT_NEWKEYSET,                
                CRYPT_MACHINE_KEYSET,               
                CRYPT_MACHINE_KEYSET | CRYPT_NEWKEYSET  
                   };
            // Opening an existing container is tried before creating one, for both the user and
            // the machine key sets.
            for (int i = 0; i < dwFlags.Length; i++)
            {
                // Loop until successful.
                if (NativeCrypto.CryptAcquireContextA(
                        ref hCryptProv,
                        null,
                        provName,
                        prov,
                        dwFlags[i]))
                {
                    return hCryptProv;
                }
            }
            // Win32Exception() reads the last Win32 error, here left by the fourth
            // CryptAcquireContextA attempt, which is available because that import sets
            // SetLastError.
            throw new System.ComponentModel.Win32Exception();
        }

        /// <summary>
        /// Native counterpart of CmsMessageBuilder.EncryptMessage: acquires a provider context,
        /// fills an EncryptMessagePara with the content-encryption OID, and calls
        /// CryptEncryptMessage twice, once for the size and once for the bytes.
        /// </summary>
        public static byte[] EncryptMessage(IntPtr[] certs,
            byte[] data,
            EncryptionAlgorithmType EncryptionAlgorithm)
        {
            uint provType = ProviderRsaFull;
            string provName = null;
            string algorithmOid = AlgorithmOids.GetEncryptionOid(EncryptionAlgorithm);

            // Every value other than 3DES, DES, RC4 and the enum's default value switches to the
            // AES provider; for example ENCRYPTION_ALGORITHM_AES128 or any RAES value gets
            // ProviderRsaAes with EnhancedProviderName, while DES keeps ProviderRsaFull with a
            // null name.
            if (EncryptionAlgorithm != EncryptionAlgorithmType.ENCRYPTION_ALGORITHM_3DES &&
                EncryptionAlgorithm != EncryptionAlgorithmType.ENCRYPTION_ALGORITHM_DES &&
                EncryptionAlgorithm != default(EncryptionAlgorithmType) &&
                EncryptionAlgorithm != EncryptionAlgorithmType.ENCRYPTION_ALGORITHM_RC4)
            {
                provType = ProviderRsaAes;
                provName = EnhancedProviderName;
            }

            IntPtr hCryptProv = IntPtr.Zero;
            try
            {
                hCryptProv = GetProviderContext(provType, provName);

                NativeCrypto.EncryptMessagePara encryptPara = new NativeCrypto.EncryptMessagePara();
                // StructSize must equal the marshalled size of this layout, which crypt32 reads to
                // interpret the structure.
                encryptPara.StructSize = (uint)Marshal.SizeOf(typeof(NativeCrypto.EncryptMessagePara));
                // Both ASN encodings are combined, as the native message functions take a message
                // and a certificate encoding together.
                encryptPara.EncodingType = NativeCrypto.Pkcs7AsnEncoding | NativeCrypto.X509AsnEncoding;
                encryptPara.CryptProvider = hCryptProv;
                encryptPara.ContentEncryptionAlgorithm.ObjectId = algorithmOid;
                encryptPara.ContentEncryptionAlgorithm.Parameters.DataLength = 0;
                encryptPara.ContentEncryptionAlgorithm.Parameters.DataPointer = IntPtr.Zero;
                encryptPara.RecipientFlags = 0;
                encryptPara.Options = 0;
                encryptPara.AuxInfo = IntPtr.Zero;

                byte[] encryptedBlob = null;
                uint encryptedSize = 0;
                // First call with a null buffer only reports the needed size in encryptedSize; a
                // false return throws with the last Win32 error.
                if (!CryptEncryptMessage(ref encryptPara, (uint)certs.Length, certs, data, (uint)data.Length, encryptedBlob, ref encryptedSize))
                {
                    throw new Win32Exception();
                }

                // The second call fills a buffer allocated at the size the first call reported.
                encryptedBlob = new byte[encryptedSize];
                if (!CryptEncryptMessage(ref encryptPara, (uint)certs.Length, certs, data, (uint)data.Length, encryptedBlob, ref encryptedSize))
                {
                    throw new Win32Exception();
                }

                return encryptedBlob;
            }
            finally
            {
                // Runs on success and on exceptions alike; hCryptProv is still Zero only when
                // GetProviderContext itself threw.
                if (hCryptProv != IntPtr.Zero)
                {
                    NativeCrypto.CryptReleaseContext(hCryptProv, 0);
                }
            }
        }

        /// <summary>
        /// Attaches one unauthenticated signing-time attribute to signPara: the current time is
        /// written as a 64-bit FILETIME, ASN-encoded with CryptEncodeObject under the attribute
        /// OID, wrapped in a blob and an attribute structure in unmanaged memory, and hooked into
        /// signPara. FreeSigningTime later releases the OID string, the blob structure and the
        /// attribute block by reading them back through signPara.
        /// </summary>
        private static void AddSigningTime(ref NativeCrypto.SignMessagePara signPara)
        {
            IntPtr attributePtr = IntPtr.Zero;
            IntPtr valuePtr = IntPtr.Zero;
            // The OID string also serves as lpszStructType for CryptEncodeObject, so the encoder
            // is chosen by this OID; that is why it is marshalled to an unmanaged ANSI string.
            string signingTimeOid = "1.2.840.113549.1.9.5";
            IntPtr oidPtr = Marshal.StringToHGlobalAnsi(signingTimeOid);
            // Eight bytes hold the 64-bit FILETIME value that CryptEncodeObject reads as its input
            // structure.
            IntPtr fileTimePtr = Marshal.AllocHGlobal(8);
            Marshal.WriteInt64(fileTimePtr, DateTime.Now.ToFileTime());

            try
            {
                try
                {
                    uint encodedSize = 0;
                    // First call with a null output pointer only returns the encoded length in
                    // encodedSize.
                    if (!NativeCrypto.CryptEncodeObject(NativeCrypto.Pkcs7AsnEncoding | NativeCrypto.X509AsnEncoding, oidPtr, fileTimePtr, IntPtr.Zero, ref encodedSize))
                    {
                        throw new Win32Exception();
                    }

                    // One byte more than the reported size is allocated; this buffer is referenced
                    // by the attribute value and has to stay valid until CryptSignMessage has run.
                    IntPtr encoded = Marshal.AllocHGlobal((int)encodedSize + 1);
                    if (!NativeCrypto.CryptEncodeObject(NativeCrypto.Pkcs7AsnEncoding | NativeCrypto.X509AsnEncoding, oidPtr, fileTimePtr, encoded, ref encodedSize))
                    {
                        throw new Win32Exception();
                    }

                    // Exactly one attribute holding one value is attached.
                    signPara.UnauthAttributeCount = 1;

                    NativeCrypto.IntegerBlob value = new NativeCrypto.IntegerBlob();
                    value.DataLength = (int)encodedSize;
                    value.DataPointer = encoded;
                    valuePtr = Marshal.AllocHGlobal(Marshal.SizeOf(typeof(NativeCrypto.IntegerBlob)));
                    Marshal.StructureToPtr(value, valuePtr, true);

                    NativeCrypto.CryptAttribute attribute = new NativeCrypto.CryptAttribute();
                    attribute.ObjectId = oidPtr;
                    attribute.ValueCount = 1;
                    attribute.Values = valuePtr;
                    attributePtr = Marshal.AllocHGlobal(Marshal.SizeOf(typeof(NativeCrypto.CryptAttribute)));
                    Marshal.StructureToPtr(attribute, attributePtr, true);

                    // From here signPara points at the attribute block, which in turn holds the
                    // OID string and the value blob that FreeSigningTime frees.
                    signPara.UnauthAttributes = attributePtr;
                }
                catch
                {
                    // Any exception in the steps above is caught without rethrow: the allocations
                    // made so far are freed and the caller goes on to sign without the attribute
                    // pointer.
                    if (valuePtr != IntPtr.Zero)
                    {
                        Marshal.FreeHGlobal(valuePtr);
                        valuePtr = IntPtr.Zero;
                    }

                    if (attributePtr != IntPtr.Zero)
                    {
                        Marshal.FreeHGlobal(attributePtr);
                        attributePtr = IntPtr.Zero;
                    }

                    // oidPtr is freed here only on failure; on success it stays alive inside the
                    // attribute until FreeSigningTime.
                    Marshal.FreeHGlobal(oidPtr);
                    oidPtr = IntPtr.Zero;
                }
            }
            finally
            {
                // The FILETIME input is needed only for encoding, so it is freed whether encoding
                // succeeded or not.
                Marshal.FreeHGlobal(fileTimePtr);
                fileTimePtr = IntPtr.Zero;
            }
        }

        /// <summary>
        /// Releases the OID string, value blob and attribute block that AddSigningTime attached, by
        /// reading the attribute back from unmanaged memory; it returns at once when no attribute
        /// pointer is set. signPara is taken by value, so the caller's pointer fields are not
        /// reset.
        /// </summary>
        private static void FreeSigningTime(NativeCrypto.SignMessagePara signPara)
        {
            if (signPara.UnauthAttributes == IntPtr.Zero)
            {
                return;
            }

            NativeCrypto.CryptAttribute attribute = (NativeCrypto.CryptAttribute)Marshal.PtrToStructure(
                signPara.UnauthAttributes, typeof(NativeCrypto.CryptAttribute));

            if (attribute.ObjectId != IntPtr.Zero)
            {
                Marshal.FreeHGlobal(attribute.ObjectId);
            }

            if (attribute.Values != IntPtr.Zero)
            {
                Marshal.FreeHGlobal(attribute.Values);
            }

            Marshal.FreeHGlobal(signPara.UnauthAttributes);
        }

        /// <summary>
        /// Signs data with CryptSignMessage using cert.Cert as signer and the hash OID from
        /// GetHashOid. The signer and chain handles are copied into an unmanaged pointer array, an
        /// optional signing-time attribute is added, the data is copied to unmanaged memory, and
        /// the two-call size pattern yields the encoded message; with detached true the content is
        /// not embedded.
        /// </summary>
        public static byte[] SignMessageNative(CertAndChain cert, byte[] data, bool detached)
        {
            NativeCrypto.SignMessagePara signPara = new NativeCrypto.SignMessagePara();
            signPara.StructSize = (uint)Marshal.SizeOf(typeof(NativeCrypto.SignMessagePara));
            signPara.EncodingType = NativeCrypto.Pkcs7AsnEncoding | NativeCrypto.X509AsnEncoding;
            signPara.SigningCertificate = cert.Cert;
            signPara.HashAlgorithm.ObjectId = AlgorithmOids.GetHashOid(cert.SignatureHashType);
            signPara.HashAlgorithm.Parameters.DataLength = 0;
            signPara.HashAlgorithm.Parameters.DataPointer = IntPtr.Zero;
            // The signer counts along with the chain, e.g. two chain certificates give a
            // CertificateCount of 3, and the pointer array below is sized to match.
            signPara.CertificateCount = (uint)(1 + cert.ChainCert.Length);

            IntPtr certArray = Marshal.AllocHGlobal((1 + cert.ChainCert.Length) * Marshal.SizeOf(typeof(IntPtr)));
            Marshal.WriteIntPtr(certArray, cert.Cert);
            for (int i = 0; i < cert.ChainCert.Length; i++)
            {
                // Slot 0 holds the signer; chain certificate i is written at byte offset
                // IntPtr.Size * (i + 1).
                Marshal.WriteIntPtr(certArray, IntPtr.Size * (i + 1), cert.ChainCert[i]);
            }

            signPara.Certificates = certArray;
            signPara.UnauthAttributeCount = 0;
            signPara.UnauthAttributes = IntPtr.Zero;
            signPara.Flags = 0;
            signPara.InnerContentType = IntPtr.Zero;

            IntPtr dataPtr = IntPtr.Zero;
            try
            {
                // Added before the size query, since the attribute changes the encoded length that
                // CryptSignMessage reports.
                if (cert.bIncludeSigningTime)
                {
                    AddSigningTime(ref signPara);
                }

                signPara.ReservedFlags = 0;
                signPara.AuthAttributeCount = 0;
                signPara.HashOptions = 0;
                signPara.HashAuxInfo = IntPtr.Zero;

                // Any SigningType other than the enum's default sets this explicit signature
                // algorithm OID; SignMessage reaches this method only for RSA_SSA_PSS.
                if (cert.SigningType != default(SignatureHashEncryptionType))
                {
                    signPara.SignatureAlgorithm.ObjectId = "1.2.840.113549.1.1.10";
                }

                // CryptSignMessage takes an array of pointers to the pieces to sign, so data is
                // copied into unmanaged memory as a single piece.
                dataPtr = Marshal.AllocHGlobal(data.Length);
                Marshal.Copy(data, 0, dataPtr, data.Length);

                IntPtr[] toBeSigned = new IntPtr[] { dataPtr };
                uint[] toBeSignedSizes = new uint[] { (uint)data.Length };

                byte[] signedBlob = null;
                uint signedSize = 0;
                // First call with a null output buffer reports the needed size in signedSize; the
                // second call fills a buffer of that size.
                if (!CryptSignMessage(ref signPara, detached, 1, toBeSigned, toBeSignedSizes, signedBlob, ref signedSize))
                {
                    throw new Win32Exception();
                }

                signedBlob = new byte[signedSize];
                if (!CryptSignMessage(ref signPara, detached, 1, toBeSigned, toBeSignedSizes, signedBlob, ref signedSize))
                {
                    throw new Win32Exception();
                }

                return signedBlob;
            }
            finally
            {
                // The data copy, the certificate pointer array and the signing-time allocations
                // are freed whether signing succeeded or threw.
                if (dataPtr != IntPtr.Zero)
                {
                    Marshal.FreeHGlobal(dataPtr);
                    dataPtr = IntPtr.Zero;
                }

                if (certArray != IntPtr.Zero)
                {
                    Marshal.FreeHGlobal(certArray);
                    certArray = IntPtr.Zero;
                }

                // signPara was passed by ref to AddSigningTime, so it holds the attribute pointer
                // that FreeSigningTime follows.
                FreeSigningTime(signPara);
            }
        }
    }
}
