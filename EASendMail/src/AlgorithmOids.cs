/*
 * Maps the library's encryption and signature-hash enum values to dotted OID strings, which
 * CmsMessageBuilder wraps in .NET Oid objects and NativeCmsOperations places in native CryptoAPI
 * parameter structures. Both methods are pure lookups that fall back to a fixed OID for any value
 * they do not match, so neither returns null.
 */
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Security.Cryptography.Pkcs;

using System.Security.Cryptography.Xml;

namespace EASendMail
{
    /// <summary>
    /// 算法类型与OID的对应
    /// </summary>
    internal class AlgorithmOids
    {
        /// <summary>
        /// 加密算法类型
        /// </summary>
        /// <param name="EncryptionAlgorithm">加密算法类型</param>
        /// <returns>加密算法对应的OID字符串</returns>
        public static string GetEncryptionOid(
            EncryptionAlgorithmType EncryptionAlgorithm)
        {
            // OID references
            //http://msdn.microsoft.com/library/en-us/security/seccertenroll/security/algorithm_identifier.asp
            //http://help.wugnet.com/czech/algorithm-OID-search.phtml            

            string oid = "1.2.840.113549.3.2"; //RC2 (default)          
            
            // Any value without a case here, including one cast from an undefined integer, keeps
            // the RC2 OID assigned above; the explicit RC2 case sets the same string again.
            switch (EncryptionAlgorithm) 
            {
                case EncryptionAlgorithmType.ENCRYPTION_ALGORITHM_RC2:
                    oid = "1.2.840.113549.3.2"; //RC2
                    break;
                case EncryptionAlgorithmType.ENCRYPTION_ALGORITHM_RC4:
                    oid = "1.2.840.113549.3.4"; //RC4
                    break;
                case EncryptionAlgorithmType.ENCRYPTION_ALGORITHM_DES:
                    oid = "1.3.14.3.2.7"; //DES
                    break;
                case EncryptionAlgorithmType.ENCRYPTION_ALGORITHM_3DES:
                    oid = "1.2.840.113549.3.7"; //3DES
                    break;
                case EncryptionAlgorithmType.ENCRYPTION_ALGORITHM_AES128:
                    oid = "2.16.840.1.101.3.4.1.2"; //AES128
                    break;
                case EncryptionAlgorithmType.ENCRYPTION_ALGORITHM_AES192:
                    oid = "2.16.840.1.101.3.4.1.22"; //AES192
                    break;
                case EncryptionAlgorithmType.ENCRYPTION_ALGORITHM_AES256:
                    oid = "2.16.840.1.101.3.4.1.42"; //AES256
                    break;
                // The RSAES variants reuse the AES OID of the same key size, e.g.
                // RAES_PKCS1_v15_192 returns exactly what ENCRYPTION_ALGORITHM_AES192 returns; the
                // PKCS#1 v1.5 padding named in the enum is not carried by the string, and
                // CmsMessageBuilder.IsRsaes tests the enum value instead.
                case EncryptionAlgorithmType.RAES_PKCS1_v15_128:
                    oid = "2.16.840.1.101.3.4.1.2"; //RAES128 //CMS (no official OID)
                    break;
                case EncryptionAlgorithmType.RAES_PKCS1_v15_192:
                    oid = "2.16.840.1.101.3.4.1.22"; //RAES192 //CMS (no official OID)
                    break;
                case EncryptionAlgorithmType.RAES_PKCS1_v15_256:
                    oid = "2.16.840.1.101.3.4.1.42"; //RAES256 //CMS (no official OID)
                    break;
                // The OAEP variants likewise map to the plain AES OIDs by key size, so a caller
                // holding only the returned OID cannot tell them apart from the AES or v1.5
                // values.
                case EncryptionAlgorithmType.RAES_OAEP_128:
                    oid = "2.16.840.1.101.3.4.1.2"; //RAES128-OAEP (no official OID)
                    break;
                case EncryptionAlgorithmType.RAES_OAEP_192:
                    oid = "2.16.840.1.101.3.4.1.22"; //RAES192-OAEP (no official OID)
                    break;
                case EncryptionAlgorithmType.RAES_OAEP_256:
                    oid = "2.16.840.1.101.3.4.1.42"; //RAES256-OAEP (no official OID)
                    break;


            }
            return oid;
        }

        /// <summary>
        /// 签名算法类型
        /// </summary>
        /// <param name="SignatureHashAlgorithm">签名算法类型</param>
        /// <returns>签名算法对应的OID字符串</returns>
        public static string GetHashOid(
            SignatureHashAlgorithmType SignatureHashAlgorithm)
        {
            // OID references
            //http://msdn.microsoft.com/library/en-us/security/seccertenroll/security/algorithm_identifier.asp
            //http://help.wugnet.com/czech/algorithm-OID-search.phtml 

            string hashOid = "1.3.14.3.2.26"; // SHA1

            // Only SHA256, SHA384, SHA512 and MD5 get their own OIDs; every other value goes to
            // the default branch and gets the SHA-1 OID.
            switch (SignatureHashAlgorithm)
            {
                case SignatureHashAlgorithmType.SHA256:
                    hashOid = "2.16.840.1.101.3.4.2.1";
                    break;
                case SignatureHashAlgorithmType.SHA384:
                    hashOid = "2.16.840.1.101.3.4.2.2";
                    break;
                case SignatureHashAlgorithmType.SHA512:
                    hashOid = "2.16.840.1.101.3.4.2.3";
                    break;
                case SignatureHashAlgorithmType.MD5:
                    hashOid = "1.2.840.113549.2.5";
                    break;
                // Repeats the initial assignment, so unmatched values get SHA-1 even if the
                // initializer above is changed.
                default:
                    hashOid = "1.3.14.3.2.26";
                    break;
            }
            return hashOid;
        }
    }
}
