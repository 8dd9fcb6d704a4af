/*
 * Defines the duplex WCF service contract that clients call, with operations grouped by region:
 * jobs, credentials, job logs, running and restoring backups, destinations, licensing, application
 * options, proxy settings and updates. The service can call the client back through
 * ICallbackDesktopAppService. Nearly every operation wraps its result in ResponseInfo<T>; the
 * exceptions are SendTestEmail, which returns TestResultInfo directly, Subscribe, which returns a
 * bare string, and Unsubscribe, which returns nothing. Several operations come in pairs that share
 * parameters, such as a windowed load by offset and limit next to a count over the same filters.
 */
using System;
using System.Collections.Generic;
using System.ServiceModel;
using Tortevik.SqlServerMeta;
using PRINORA.Channel.Contract.DataContract;
using PRINORA.Channel.Contract.DataContract.AdvancedLog;
using PRINORA.Channel.Contract.DataContract.Ads;
using PRINORA.Channel.Contract.DataContract.AppOptions;
using PRINORA.Channel.Contract.DataContract.Credentials;
using PRINORA.Channel.Contract.DataContract.DownAlert;
using PRINORA.Channel.Contract.DataContract.Enum;
using JobCredentials = PRINORA.Channel.Contract.DataContract.JobInfo.JobCredentials;
using PRINORA.Channel.Contract.DataContract.JobInfo;
using PRINORA.Channel.Contract.DataContract.JobInfo.BackupOption;
using PRINORA.Channel.Contract.DataContract.JobInfo.DatabaseBackup;
using PRINORA.Channel.Contract.DataContract.JobInfo.Email;
using PRINORA.Channel.Contract.DataContract.Maintenance;
using PRINORA.Channel.Contract.DataContract.Proxy;
using PRINORA.Channel.Contract.DataContract.Restore;
using PRINORA.Channel.Contract.DataContract.ScheduleInfo;
using PRINORA.Channel.Contract.DataContract.Destination;
using PRINORA.Channel.Contract.DataContract.License;
using BackupType = PRINORA.Channel.Contract.DataContract.Enum.BackupType;

namespace PRINORA.Channel.Contract.OperationContract
{
    /// <summary>
    /// CallbackContract makes the contract duplex, so a binding must carry a callback channel for
    /// ICallbackDesktopAppService. SessionMode.Allowed means a session is used when the binding
    /// supports one, and bindings without sessions are not rejected.
    /// </summary>
    [ServiceContract(CallbackContract = typeof (ICallbackDesktopAppService), SessionMode = SessionMode.Allowed)]
    public interface IDesktopAppService
    {
        #region CRUD Job

        /// <summary>
        /// WCF builds each operation's default action from the contract and method name, so
        /// renaming GetSqlSerevers or any other member here changes the wire action and breaks
        /// clients built against the old name.
        /// </summary>
        [OperationContract]
        ResponseInfo<string[]> GetSqlSerevers();

        [OperationContract]
        ResponseInfo<JobShortInfo[]> GetAllJobs();

        [OperationContract]
        ResponseInfo<bool> CheckEmailList(string[] emailList);

        [OperationContract]
        ResponseInfo<JobCommonSettingsInfo> GetJobCommonInfo();

        [OperationContract]
        ResponseInfo<bool> SaveJobCommonInfo(JobCommonSettingsInfo jobCommonInfo);

         [OperationContract]
        ResponseInfo<BaseJobSettingsInfo> LoadJobSettings(int jobId);

        /// <summary>
        /// SystemCredentialsInfo resolves through the JobCredentials alias declared at the top, not
        /// through the Credentials namespace that is also imported.
        /// </summary>
        [OperationContract]
        ResponseInfo<JobCredentials.SystemCredentialsInfo> LoadSystemCredentials(int jobId);

        /// <summary>
        /// DataContract.JobInfo.JobInfo and DataContract.ScheduleInfo.ScheduleInfo are written out
        /// in full, with DataContract resolving from the enclosing PRINORA.Channel.Contract
        /// namespace.
        /// </summary>
        [OperationContract]
        ResponseInfo<DataContract.JobInfo.JobInfo> LoadLastJobInfo();

        /// <summary>
        /// Unlike SaveJobSystemCredentials, jobId here may be null, as it may in SaveJobInfo,
        /// SaveRestoreJobInfo and SaveMaintenanceJobInfo; all four return an int.
        /// </summary>
        [OperationContract]
        ResponseInfo<int> SaveJobMetaInfo(int? jobId, JobMetaInfo jobMetaInfo);

        [OperationContract]
        ResponseInfo<int> SaveJobSystemCredentials(int jobId, JobCredentials.SystemCredentialsInfo value);

        [OperationContract]
        ResponseInfo<int> SaveJobInfo(int? jobId, DataContract.JobInfo.JobInfo jobInfo);

        [OperationContract]
        ResponseInfo<bool> DeleteJob(int jobId);

        [OperationContract]
        ResponseInfo<bool> SaveScheduleInfo(int jobId, DataContract.ScheduleInfo.ScheduleInfo scheduleInfo);
        #endregion

        #region History job

        /// <summary>
        /// Offset is a long and limit an int, so the window start can go past int range while one
        /// page cannot. The job id is an int here but a long in GetCountJobExecHistory, so callers
        /// widen it for the count.
        /// </summary>
        [OperationContract]
        ResponseInfo<JobExecInfo[]> LoadJobExecHistory(long offset, int limit, int jobId);

        [OperationContract]
        ResponseInfo<long> GetCountJobExecHistory(long jobId);
        #endregion

        #region Credentials

        [OperationContract]
        ResponseInfo<ServiceCredentialsInfo> GetServiceCredentials();

        [OperationContract]
        ResponseInfo<CredentialsShortInfo[]> GetAllJobShortCredentials();

         [OperationContract]
        ResponseInfo<CredentialsShortInfo[]> GetAllJobCredentials(ServerType[] serverTypes);

        [OperationContract]
        ResponseInfo<CredentialsShortInfo> GetJobCredentials(int jobId);

        [OperationContract]
        ResponseInfo<CredentialsShortInfo> SaveCredentials(CredentialsShortInfo jobCredentialsInfo);


            /// <summary>
            /// Credentials ids are long here and in SaveJobCredentials and GetDatabases, while
            /// RaiseLazyUpdateJob takes an int credentialsId.
            /// </summary>
            [OperationContract]
        ResponseInfo<bool> DeleteCredentials(long id);

        [OperationContract]
        ResponseInfo<TestResult> TestSystemCredentials(JobCredentials.SystemCredentialsInfo systemCredentials);

        [OperationContract]
        ResponseInfo<TestResult> TestJobCredentials(CredentialsTestArgsInfo credentialsTestArgs);

        [OperationContract]
        ResponseInfo<string> GetCommantLineExample(CredentialsShortInfo jobCredentialsInfo);
        #endregion

        #region JobLog

        [OperationContract]
        ResponseInfo<JobLogDetail> LoadJobLogDetail(long backupId, MessageType messageType);

        /// <summary>
        /// This uses the same offset and limit windowing as the job history, filtered by backupId
        /// and messageType. GetCountRecordsOfJobLogDetail takes the same two filters, so its total
        /// matches the set being paged.
        /// </summary>
        [OperationContract]
        ResponseInfo<JobLogRecord[]> LoadChunkJobLogDetail(long backupId, long offset, int limit, MessageType messageType);

         [OperationContract]
        ResponseInfo<long> GetCountRecordsOfJobLogDetail(long backupId, MessageType messageType);

        /// <summary>
        /// Besides the backupId and messageType filters, this takes a backupLogId and returns
        /// JobLogDetailDelta rather than the full JobLogDetail.
        /// </summary>
        [OperationContract]
        ResponseInfo<JobLogDetailDelta> LoadDeltaJobLogDetail(long backupId, long backupLogId, MessageType messageType);
        #endregion
        #region Run, cancel

        [OperationContract]
        ResponseInfo<JobBackupObjectsInfo> LoadJobBackupObjects(long backupId);

        /// <summary>
        /// The Start operations return a string. CloseProcess, which the obsolete cancel operations
        /// point to, takes a string processId, whereas this method takes an int processId.
        /// </summary>
        [OperationContract]
        ResponseInfo<string> StartDownloadBackup(long backupObjectId, int processId);
        
        [OperationContract]
        ResponseInfo<string> StartDatabaseRestore(RestoreDatabaseInfo info);

        [OperationContract]
        ResponseInfo<string> StartFolderRestore(RestoreFolderInfo info);

        /// <summary>
        /// BackupType resolves through the alias at the top to DataContract.Enum.BackupType,
        /// because alias directives are checked before types imported by using directives.
        /// </summary>
        [OperationContract]
        ResponseInfo<bool> RunJob(int jobId, BackupType backupType, string applicationKey);

        /// <summary>
        /// RunJob takes the int job id, while CancelJob takes a long backupId, so cancelling needs
        /// the backup's id rather than the job's.
        /// </summary>
        [OperationContract]
        ResponseInfo<bool> CancelJob(long backupId);

        [OperationContract]
        ResponseInfo<bool> Ping();

        [OperationContract]
        ResponseInfo<bool> ClearAllOid();

        #endregion

        #region Subscribe

        [OperationContract]
        string Subscribe();

        /// <summary>
        /// The return type is void, but the operation is not marked IsOneWay, so the call stays
        /// request-reply: the caller waits for the service and still sees faults.
        /// </summary>
        [OperationContract]
        void Unsubscribe(string id);

        #endregion

        #region Abort progress

        [OperationContract]
        ResponseInfo<bool> CloseProcess(string processId);

        /// <summary>
        /// The true flag turns any C# call to this member into a compile error, while
        /// [OperationContract] keeps the operation in the contract the service exposes.
        /// CancelRestore below works the same way.
        /// </summary>
        [Obsolete("Use CloseProcess", true)]
        [OperationContract]
        ResponseInfo<bool> CancelDownload(long backupObjectId);

        [Obsolete("Use CloseProcess", true)]
        [OperationContract]
        ResponseInfo<bool> CancelRestore(long backupObjectId);

        #endregion

        #region Test database

        [OperationContract]
        ResponseInfo<bool> SaveJobCredentials(int jobId, long credentialsId);

        [OperationContract]
        ResponseInfo<DbInfo[]> GetDatabases(long credentialsId, int pId);

        #endregion

        #region Destinations

        /// <summary>
        /// This returns TestResultInfo bare, while TestDestination wraps the same type in
        /// ResponseInfo. Callers of this operation therefore get no ResponseInfo envelope around
        /// the result.
        /// </summary>
        [OperationContract]
        TestResultInfo SendTestEmail(EmailInfo emailInfo);

        [OperationContract]
        ResponseInfo<BaseJobDestintionInfo> LoadDestinationSettings(int jobId, int destinationId, DestinationType destinationType, string tag);

        [OperationContract]
        ResponseInfo<BaseJobDestintionInfo[]> GetAllDestinations();

         [OperationContract]
        ResponseInfo<bool> DeleteJobDestination(int jobId, int destinationId);

        [OperationContract]
        ResponseInfo<BaseJobDestintionInfo> LoadDefaultDestinationSettings(int jobId, DestinationType destinationType, string tag);

        [OperationContract]
        ResponseInfo<JobLinkDestinationShortInfo> SaveDestinationSettings(DestinationType destinationType, BaseJobDestintionInfo jobDestintionInfo);

        [OperationContract]
        ResponseInfo<TokenInfo> UpdateTokenInfo(DestinationType destinationType, TokenInfo tokenInfo);

        [OperationContract]
        ResponseInfo<TestResultInfo> TestDestination(DestinationType destinationType, BaseJobDestintionInfo jobDestintionInfo);

        [OperationContract]
        ResponseInfo<string> GetAuthUrl(DestinationType destinationType, string endPoint);

        /// <summary>
        /// This takes the same destinationType and endPoint as GetAuthUrl, plus a code. It returns
        /// a TokenInfo, the type that UpdateTokenInfo both accepts and returns.
        /// </summary>
        [OperationContract]
        ResponseInfo<TokenInfo> ConfirmAuthorization(DestinationType destinationType, string code, string endPoint);

        #endregion

        #region State progress

        /// <summary>
        /// Both state operations return a Dictionary keyed by a long id with a double per entry. A
        /// dictionary cannot hold duplicate keys, so each id appears at most once in the result.
        /// </summary>
        [OperationContract]
        ResponseInfo<Dictionary<long, double>> LoadRestoreState();

        [OperationContract]
        ResponseInfo<Dictionary<long, double>> LoadDownloadState();
        #endregion

        #region Save full job

        /// <summary>
        /// This carries in one call what SaveJobMetaInfo, SaveCredentials, SaveJobInfo,
        /// SaveScheduleInfo, SaveDestinationSettings and SaveJobCommonInfo take separately, but it
        /// has no jobId parameter. The destinations arrive as one array instead of one call each.
        /// </summary>
        [OperationContract]
        ResponseInfo<int> SaveFullJob(JobMetaInfo jobMetaInfo,
            CredentialsShortInfo credentialsInfo,
            DataContract.JobInfo.JobInfo jobInfo,
            DataContract.ScheduleInfo.ScheduleInfo scheduleInfo,
            BaseJobDestintionInfo[] destintionInfos,
            JobCommonSettingsInfo jobCommonSettingsInfo);

        #endregion

        #region UpdateService

        [OperationContract]
        ResponseInfo<bool> UpdateNow(bool killApps);

        [OperationContract]
        ResponseInfo<bool> KillAllApps(bool restartApp);

        #endregion

        #region Trace error

        /// <summary>
        /// The message and stack trace are passed as plain strings rather than as an exception
        /// object.
        /// </summary>
        [OperationContract]
        ResponseInfo<bool> TraceError(string message, string stackTrace);

        #endregion

        #region Ads&Promotion

         [OperationContract]
        ResponseInfo<AdsInfo> GetAds(bool force);

        #endregion

        #region Application versions

        [OperationContract]
        ResponseInfo<VersionInfo> GetAppVersion();

        #endregion

        #region Client

        [OperationContract]
        ResponseInfo<ClientInfo> GetClient();

        [OperationContract]
        ResponseInfo<string> GetUpdateString();

        #endregion

        #region AppOptions

        [OperationContract]
        ResponseInfo<AppInfo> GetAppInfo();

        [OperationContract]
        ResponseInfo<AppInfo> UpdateAppInfo(AppInfo appInfo);

        #endregion

        #region License
        
        [OperationContract]
        ResponseInfo<LicenseInfo> ActivateLicenseKey(string activationKey);

        [OperationContract]
        ResponseInfo<LicenseInfo> GetLicense(bool synkByServer);

        [OperationContract]
        ResponseInfo<LicenseInfo> RemoveLicense();

        #endregion

        #region DeleteBackup from destination

        [OperationContract]
        ResponseInfo<bool> DeleteBackup(long backupId);
        #endregion

        #region Import/Export config

         [OperationContract]
        ResponseInfo<bool> FinishedOperationConfiguration(InoutConfigurationInfo configurationInfo);

        [OperationContract]
        ResponseInfo<InoutConfigurationInfo> GetImportConfigurationInfo();
        #endregion

        #region Settings

        [OperationContract]
        ResponseInfo<AppOptionsInfo> GetAppOptions();

        [OperationContract]
        ResponseInfo<AppOptionsInfo> SetAppOptions(AppOptionsInfo value);

        #endregion

        #region Update

        [OperationContract]
        ResponseInfo<UpdateInfo> CheckUpdate();

        #endregion

        #region Advanced Log

        [OperationContract]
        ResponseInfo<AdvancedLogInfo> LoadAdvancedLogInfo();

        [OperationContract]
        ResponseInfo<AdvancedLogInfo> SaveAdvancedLogInfo(AdvancedLogInfo advancedLogInfo);

        [OperationContract]
        ResponseInfo<bool> SendAdvancedLogToDeveloper();

        [OperationContract]
        ResponseInfo<bool> ClearAdvancedLogFiles();
        #endregion

        #region Web log

        [OperationContract]
        ResponseInfo<string> GetWebLogUri(int jobId);

        #endregion

        #region Proxy settings

        [OperationContract]
        ResponseInfo<bool> SaveProxySettings(ProxySettingsInfo proxySettingsInfo);

        [OperationContract]
        ResponseInfo<ProxySettingsInfo> LoadProxySettingsInfo();

        /// <summary>
        /// All three proxy tests take expect100Continue. Only the FTP and SFTP tests also take a
        /// hostAddress and port to test against.
        /// </summary>
        [OperationContract]
        ResponseInfo<bool> TestWebProxySettings(WebProxySettingsInfo webProxySettingsInfo, bool expect100Continue);

        [OperationContract]
        ResponseInfo<bool> TestFtpProxySettings(FtpProxySettingsInfo ftpProxySettingsInfo, string hostAddress, int port, bool expect100Continue);

        [OperationContract]
        ResponseInfo<bool> TestSFtpProxySettings(SftpProxySettingsInfo sftpProxySettingsInfo, string hostAddress, int port, bool expect100Continue);

        #endregion

        #region Down alert

        [OperationContract]
        ResponseInfo<DownAlertInfo> LoadDownAlertInfo();

        [OperationContract]
        ResponseInfo<bool> SaveDownAlertInfo(DownAlertInfo alertInfo);

        #endregion
        #region Search, restore

        /// <summary>
        /// The null default for backupTypes applies only to C# callers, whose compiler inserts it
        /// at the call site. WCF sends whatever value the caller passes, so the service can receive
        /// null here.
        /// </summary>
        [OperationContract]
        ResponseInfo<RestoreItemsSourceInfo> SearchOnDestination(int jobId, BackupType[] backupTypes = null);

        [OperationContract]
        ResponseInfo<int> SaveRestoreJobInfo(int? jobId, RestoreJobInfo info);

        #endregion

        #region Maintenance

        [OperationContract]
        ResponseInfo<int> SaveMaintenanceJobInfo(int? jobId, MaintenanceJobInfo maintenanceJobInfo);

        #endregion

        [OperationContract]
        ResponseInfo<bool> RescheduleJob(int jobId);

        [OperationContract]
        ResponseInfo<string> CorrectBackupName(string dbName);

        [OperationContract]
        ResponseInfo<JobBackupSettings> GetDefaultBackupSettings();


        [OperationContract]
        ResponseInfo<BaseBackupOptionInfo> GetDefaultBackupOptions(ServerType serverType);

        #region WebApiService interface
        /// <summary>
        ///     OBS! do not remove operations. Only append.
        /// </summary>


        [OperationContract]
        ResponseInfo<string> Encrypt(string value);

        /// <summary>
        /// credentialsId is an int here, while the credentials operations above use long ids. A
        /// credentials id beyond int range therefore cannot be passed through this operation.
        /// </summary>
        [OperationContract]
        ResponseInfo<bool> RaiseLazyUpdateJob(int jobId, int credentialsId, ServerType serverType);

        #endregion

    }
}
