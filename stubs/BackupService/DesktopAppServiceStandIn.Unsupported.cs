// Stand-in for the backup service behind IDesktopAppService (the desktop app's Windows service):
// the operations the desktop app's models do not call. Each throws NotSupportedException.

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
using DataContract = PRINORA.Channel.Contract.DataContract;

namespace BackupServiceStandIn
{
    public partial class DesktopAppServiceStandIn
    {
        /// <summary>
        /// Each of these operations throws NotSupportedException instead of answering with the
        /// ResponseInfo its signature promises. Under WCF, an exception that is not a
        /// FaultException reaches the client as a general fault, and its message is hidden unless
        /// exception details are included in faults. It also faults a sessionful channel such as
        /// this net.tcp one, so a client that calls any of these must open a new channel before
        /// calling again.
        /// </summary>
        public ResponseInfo<string[]> GetSqlSerevers() => throw new NotSupportedException(nameof(GetSqlSerevers));

        public ResponseInfo<bool> CheckEmailList(string[] emailList) => throw new NotSupportedException(nameof(CheckEmailList));

        public ResponseInfo<DataContract.JobInfo.JobInfo> LoadLastJobInfo() => throw new NotSupportedException(nameof(LoadLastJobInfo));

        public ResponseInfo<ServiceCredentialsInfo> GetServiceCredentials() => throw new NotSupportedException(nameof(GetServiceCredentials));

        public ResponseInfo<CredentialsShortInfo[]> GetAllJobCredentials(ServerType[] serverTypes) => throw new NotSupportedException(nameof(GetAllJobCredentials));

        public ResponseInfo<bool> DeleteCredentials(long id) => throw new NotSupportedException(nameof(DeleteCredentials));

        public ResponseInfo<TestResult> TestSystemCredentials(JobCredentials.SystemCredentialsInfo systemCredentials) => throw new NotSupportedException(nameof(TestSystemCredentials));

        public ResponseInfo<TestResult> TestJobCredentials(CredentialsTestArgsInfo credentialsTestArgs) => throw new NotSupportedException(nameof(TestJobCredentials));

        public ResponseInfo<string> GetCommantLineExample(CredentialsShortInfo jobCredentialsInfo) => throw new NotSupportedException(nameof(GetCommantLineExample));

        public ResponseInfo<bool> CancelJob(long backupId) => throw new NotSupportedException(nameof(CancelJob));

        public ResponseInfo<bool> ClearAllOid() => throw new NotSupportedException(nameof(ClearAllOid));

        public ResponseInfo<bool> CancelDownload(long backupObjectId) => throw new NotSupportedException(nameof(CancelDownload));

        public ResponseInfo<bool> CancelRestore(long backupObjectId) => throw new NotSupportedException(nameof(CancelRestore));

        public ResponseInfo<DbInfo[]> GetDatabases(long credentialsId, int pId) => throw new NotSupportedException(nameof(GetDatabases));

        public TestResultInfo SendTestEmail(EmailInfo emailInfo) => throw new NotSupportedException(nameof(SendTestEmail));

        public ResponseInfo<bool> DeleteJobDestination(int jobId, int destinationId) => throw new NotSupportedException(nameof(DeleteJobDestination));

        public ResponseInfo<TokenInfo> UpdateTokenInfo(DestinationType destinationType, TokenInfo tokenInfo) => throw new NotSupportedException(nameof(UpdateTokenInfo));

        public ResponseInfo<TestResultInfo> TestDestination(DestinationType destinationType, BaseJobDestintionInfo jobDestintionInfo) => throw new NotSupportedException(nameof(TestDestination));

        public ResponseInfo<string> GetAuthUrl(DestinationType destinationType, string endPoint) => throw new NotSupportedException(nameof(GetAuthUrl));

        public ResponseInfo<TokenInfo> ConfirmAuthorization(DestinationType destinationType, string code, string endPoint) => throw new NotSupportedException(nameof(ConfirmAuthorization));

        public ResponseInfo<int> SaveFullJob(JobMetaInfo jobMetaInfo, CredentialsShortInfo credentialsInfo, DataContract.JobInfo.JobInfo jobInfo, DataContract.ScheduleInfo.ScheduleInfo scheduleInfo, BaseJobDestintionInfo[] destintionInfos, JobCommonSettingsInfo jobCommonSettingsInfo) => throw new NotSupportedException(nameof(SaveFullJob));

        public ResponseInfo<bool> UpdateNow(bool killApps) => throw new NotSupportedException(nameof(UpdateNow));

        public ResponseInfo<bool> KillAllApps(bool restartApp) => throw new NotSupportedException(nameof(KillAllApps));

        public ResponseInfo<bool> TraceError(string message, string stackTrace) => throw new NotSupportedException(nameof(TraceError));

        public ResponseInfo<AdsInfo> GetAds(bool force) => throw new NotSupportedException(nameof(GetAds));

        public ResponseInfo<VersionInfo> GetAppVersion() => throw new NotSupportedException(nameof(GetAppVersion));

        public ResponseInfo<ClientInfo> GetClient() => throw new NotSupportedException(nameof(GetClient));

        public ResponseInfo<string> GetUpdateString() => throw new NotSupportedException(nameof(GetUpdateString));

        public ResponseInfo<AppInfo> GetAppInfo() => throw new NotSupportedException(nameof(GetAppInfo));

        public ResponseInfo<AppInfo> UpdateAppInfo(AppInfo appInfo) => throw new NotSupportedException(nameof(UpdateAppInfo));

        public ResponseInfo<bool> DeleteBackup(long backupId) => throw new NotSupportedException(nameof(DeleteBackup));

        public ResponseInfo<bool> FinishedOperationConfiguration(InoutConfigurationInfo configurationInfo) => throw new NotSupportedException(nameof(FinishedOperationConfiguration));

        public ResponseInfo<InoutConfigurationInfo> GetImportConfigurationInfo() => throw new NotSupportedException(nameof(GetImportConfigurationInfo));

        public ResponseInfo<AppOptionsInfo> GetAppOptions() => throw new NotSupportedException(nameof(GetAppOptions));

        public ResponseInfo<AppOptionsInfo> SetAppOptions(AppOptionsInfo value) => throw new NotSupportedException(nameof(SetAppOptions));

        public ResponseInfo<UpdateInfo> CheckUpdate() => throw new NotSupportedException(nameof(CheckUpdate));

        public ResponseInfo<AdvancedLogInfo> LoadAdvancedLogInfo() => throw new NotSupportedException(nameof(LoadAdvancedLogInfo));

        public ResponseInfo<AdvancedLogInfo> SaveAdvancedLogInfo(AdvancedLogInfo advancedLogInfo) => throw new NotSupportedException(nameof(SaveAdvancedLogInfo));

        public ResponseInfo<bool> SendAdvancedLogToDeveloper() => throw new NotSupportedException(nameof(SendAdvancedLogToDeveloper));

        public ResponseInfo<bool> ClearAdvancedLogFiles() => throw new NotSupportedException(nameof(ClearAdvancedLogFiles));

        public ResponseInfo<string> GetWebLogUri(int jobId) => throw new NotSupportedException(nameof(GetWebLogUri));

        public ResponseInfo<bool> SaveProxySettings(ProxySettingsInfo proxySettingsInfo) => throw new NotSupportedException(nameof(SaveProxySettings));

        public ResponseInfo<ProxySettingsInfo> LoadProxySettingsInfo() => throw new NotSupportedException(nameof(LoadProxySettingsInfo));

        public ResponseInfo<bool> TestWebProxySettings(WebProxySettingsInfo webProxySettingsInfo, bool expect100Continue) => throw new NotSupportedException(nameof(TestWebProxySettings));

        public ResponseInfo<bool> TestFtpProxySettings(FtpProxySettingsInfo ftpProxySettingsInfo, string hostAddress, int port, bool expect100Continue) => throw new NotSupportedException(nameof(TestFtpProxySettings));

        public ResponseInfo<bool> TestSFtpProxySettings(SftpProxySettingsInfo sftpProxySettingsInfo, string hostAddress, int port, bool expect100Continue) => throw new NotSupportedException(nameof(TestSFtpProxySettings));

        public ResponseInfo<DownAlertInfo> LoadDownAlertInfo() => throw new NotSupportedException(nameof(LoadDownAlertInfo));

        public ResponseInfo<bool> SaveDownAlertInfo(DownAlertInfo alertInfo) => throw new NotSupportedException(nameof(SaveDownAlertInfo));

        public ResponseInfo<int> SaveMaintenanceJobInfo(int? jobId, MaintenanceJobInfo maintenanceJobInfo) => throw new NotSupportedException(nameof(SaveMaintenanceJobInfo));

        public ResponseInfo<JobBackupSettings> GetDefaultBackupSettings() => throw new NotSupportedException(nameof(GetDefaultBackupSettings));

        public ResponseInfo<BaseBackupOptionInfo> GetDefaultBackupOptions(ServerType serverType) => throw new NotSupportedException(nameof(GetDefaultBackupOptions));

        public ResponseInfo<string> Encrypt(string value) => throw new NotSupportedException(nameof(Encrypt));

        public ResponseInfo<bool> RaiseLazyUpdateJob(int jobId, int credentialsId, ServerType serverType) => throw new NotSupportedException(nameof(RaiseLazyUpdateJob));
    }
}
