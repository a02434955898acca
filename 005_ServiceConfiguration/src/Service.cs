using System;
using System.Windows.Forms;
using System.ServiceProcess;
using Galtarix.Capture.BatchDef;
using Galtarix.Shared;

namespace ServiceConfiguration
{
	/// <summary>
	/// Starts and stops the scheduler and knowledge-base services by their fixed names; display
	/// names are only used in messages.
	/// </summary>
	internal static class Service
	{
		internal const string SchedulerServiceName = "Server Scheduler";
		internal const string KnowledgeBaseModuleServiceName = "KBModule Service";

		internal static bool StartKblService()
		{
			string displayName = System.String.Format( Properties.Resources.AC_KBServiceDisplayName, Oemization.Instance.ProductName );
			return StartService( KnowledgeBaseModuleServiceName, displayName );
		}

		internal static bool StartSchedulerService()
		{
			string displayName = System.String.Format( Properties.Resources.EXT_ServiceDisplayName, Oemization.Instance.ProductName );
			return StartService( SchedulerServiceName, displayName );
		}

		internal static bool StopKblService()
		{
			string displayName = System.String.Format( Properties.Resources.AC_KBServiceDisplayName, Oemization.Instance.ProductName );
			return StopService( KnowledgeBaseModuleServiceName, displayName );
		}

		internal static bool StopSchedulerService()
		{
			string displayName = System.String.Format( Properties.Resources.EXT_ServiceDisplayName, Oemization.Instance.ProductName );
			return StopService( SchedulerServiceName, displayName );
		}

		/// <summary>
		/// Starts a service
		/// </summary>
		/// <returns>true for success, false otherwise</returns>
		private static bool StartService( string serviceName, string displayName )
		{
			using ServiceController controller = new ServiceController();
			try
			{
				controller.ServiceName = serviceName;
				controller.Refresh();
				// Already running counts as success, so Start is never called on a running
				// service.
				if ( controller.Status == ServiceControllerStatus.Running )
					return true;
			}
			catch ( System.Exception )
			{
				// Probably the service is not installed, but that would be fine since there is nothing we can do then
				return true;
			}

			// A failure of the first Start call, or of the retry below, makes this method return false.
			try
			{
				controller.Start();
			}
			catch ( System.Exception ex )
			{
				MessageBox.Show( System.String.Format(Properties.Resources.Error_ServiceCannotBeStarted, displayName, ex.Message ) );
				return false;
			}
			try
			{
				// On timeout or failure one more Start is tried; if that fails too, its error is
				// shown and this method returns false.
				controller.WaitForStatus( ServiceControllerStatus.Running, System.TimeSpan.FromSeconds( 30.0 ) ); // 30 Seconds; default = infinite
				controller.Refresh();
			}
			catch ( System.Exception )
			{
				// Neither the 30 seconds expired nor the service was properly started, so let's try again
				try
				{
					controller.Start();
				}
				catch ( System.Exception ex )
				{
					MessageBox.Show( System.String.Format(Properties.Resources.Error_ServiceCannotBeStarted, displayName, ex.Message ) );
					return false;
				}
			}
			return true;
		}

		/// <summary>
		/// Stops a service
		/// </summary>
		/// <returns>true for success, false otherwise</returns>
		private static bool StopService( string serviceName, string displayName )
		{
			using ServiceController controller = new ServiceController();
			try
			{
				controller.ServiceName = serviceName;
				controller.Refresh();
				// A service that is missing or cannot be queried is treated as already stopped.
				if ( controller.Status == ServiceControllerStatus.Stopped )
					return true;
			}
			catch ( System.Exception )
			{
				// Probably the service is not installed, but that would be fine since there is nothing we can do then
				return true;
			}

			// Two attempts at most: a failure on the first pass retries silently, and only a
			// failure on the second shows a message and returns false.
			for ( int i = 0; i < 2; i++ )
			{
				try
				{
					controller.Stop();
					controller.WaitForStatus( ServiceControllerStatus.Stopped, System.TimeSpan.FromSeconds( 30.0 ) ); // 30 Seconds; default = infinite
				}
				catch ( System.Exception ex )
				{
					if ( i < 1 )
						continue;
					MessageBox.Show( System.String.Format( Properties.Resources.Error_ServiceCannotBeStopped, displayName, ex.Message ), Oemization.Instance.ProductName );
					return false;
				}
				// Leave the loop once the stop has been confirmed within the timeout.
				break;
			}
			return true;
		}
	}
}
