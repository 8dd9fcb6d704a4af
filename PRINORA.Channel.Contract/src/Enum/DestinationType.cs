using System.Runtime.Serialization;

namespace PRINORA.Channel.Contract.DataContract.Enum
{
    /// <summary>
    /// DestinationType
    /// </summary>
    [DataContract]
    public enum DestinationType : short
    {
        /// <summary>
        /// Неизвестный тип
        /// </summary>
        [EnumMember]
        Unknown = 0,

        /// <summary>
        /// Папка на локальном компьютере или в сети
        /// </summary>
        [EnumMember]
        Folder = 1,

        /// <summary>
        /// FTP-сервер (поддержка TLS/SSL OpenSSL для FTP и FTPS)
        /// </summary>
        [EnumMember]
        Ftp = 2,

        /// <summary>
        /// Amazon Simple Storage Service (bucket)
        /// </summary>
        [EnumMember]
        AmazonS3 = 3,

        /// <summary>
        /// Dropbox
        /// </summary>
        [EnumMember]
        Dropbox = 4,

        /// <summary>
        /// GoogleDrive
        /// </summary>
        [EnumMember]
        GoogleDrive = 5,

        /// <summary>
        /// OneDrive (Microsoft SkyDrive, Windows Live SkyDrive, Live Mesh)
        /// </summary>
        [EnumMember]
        OneDrive = 6,

        /// <summary>
        /// Box.com
        /// </summary>
        [EnumMember]
        Box = 7,

        /// <summary>
        /// Windows Azure Blob Storage
        /// </summary>
        [EnumMember]
        WindowsAzureBlob = 8,

        /// <summary>
        /// OneDrive4Business
        /// </summary>
        [EnumMember]
        OneDriveForBusiness = 9,

		/// <summary>
		/// The values are explicit and persisted; new targets must take new numbers, never reuse
		/// old ones.
		/// </summary>
		[EnumMember]
		BackBlaze = 10,

		[EnumMember]
		YandexDisk = 11,

		/// <summary>
		/// Reuses the Amazon S3 key contract, as JobDestinationS3CompatibleInfo shows.
		/// </summary>
		[EnumMember]
		S3Compatible = 12
	}
}
