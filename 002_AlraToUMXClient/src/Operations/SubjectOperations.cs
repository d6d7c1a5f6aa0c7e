/*
 * Manages subjects and users on the device: reads the record version, pages through user and
 * subject lists, and fetches, adds, updates, deletes and duplicate-checks single subjects.
 * Entities cross the wire through the private converters, which map Subject to SubjectData and
 * back and carry eye templates as Base64 strings. Public methods check the connection, call the
 * client once (or once per page) and route errors through HandleException. The exception is 404
 * and 409 statuses, which become ArgumentException naming the subject.
 */
using System;
using System.Collections.Generic;
using AlraTo.UMXClient.Entities;

namespace AlraTo.UMXClient.Operations
{
	internal class SubjectOperations : OperationsBase
	{
		public SubjectOperations(UMXLockingConnection emaLockingConnection)
		{
			_emaLockingConnection = emaLockingConnection;
		}

		#region Public Methods

		/// <summary>
		/// Returns the device's record_version integer as is.
		/// </summary>
		public int GetRecordVersion()
		{
			CheckConnection();

			try
			{

				AlraTo.UMXClient.Packets.SubjectRecordVersionData data = _emaLockingConnection.Client.GetSubjectRecordVersion(_emaLockingConnection.Lock);

				return data.RecordVersion;
			}
			catch (Exception ex)
			{
				_emaLockingConnection.HandleException(ex);
			}

			return -1;
		}

		/// <summary>
		/// Pages are fetched from 1 upward until HasMore is false; an empty page, a null response or null Items
		/// ends the loop early and keeps the users already gathered.
		/// </summary>
		public List<User> GetUserList()
		{
			CheckConnection();

			List<User> users = new List<User>();

			try
			{
				int page = 1;
				// Each request asks for 1000 items. If the server answers 1000 with HasMore true,
				// 1000 more, then 500 with HasMore false, three requests gather 2,500 users.
				int pageSize = 1000;
				bool hasMore = true;

				while (hasMore)
				{
					var commonCollectionResponse = _emaLockingConnection.Client.GetUserList(_emaLockingConnection.Lock, page, pageSize);
					if (commonCollectionResponse != null && commonCollectionResponse.Items != null)
					{
						foreach (var item in commonCollectionResponse.Items)
						{
							users.Add(ConvertUserSimpleData(item));
						}
						// Also requiring a non-empty page stops the loop when a server keeps
						// reporting HasMore while sending no items.
						hasMore = commonCollectionResponse.HasMore && commonCollectionResponse.Items.Length > 0;
						page++;
					}
					else
					{
						hasMore = false;
					}
				}
			}
			catch (Exception ex)
			{
				_emaLockingConnection.HandleException(ex);
			}

			return users;
		}

		/// <summary>
		/// Uses the same paging loop as GetUserList, but sends no page size, so each page holds
		/// however many items the server chooses.
		/// </summary>
		public List<Subject> GetSubjects()
		{
			List<Subject> subjects = new List<Subject>();

			CheckConnection();

			try
			{
				int page = 1;
				bool hasMore = true;

				while (hasMore)
				{
					var commonCollectionResponse = _emaLockingConnection.Client.GetSubjects(_emaLockingConnection.Lock, page);
					if (commonCollectionResponse != null && commonCollectionResponse.Items != null)
					{
						foreach (var item in commonCollectionResponse.Items)
						{
							subjects.Add(ConvertSubjectData(item));
						}
						hasMore = commonCollectionResponse.HasMore && commonCollectionResponse.Items.Length > 0;
						page++;
					}
					else
					{
						hasMore = false;
					}
				}
			}
			catch (Exception ex)
			{
				_emaLockingConnection.HandleException(ex);
			}

			return subjects;
		}

		public Subject GetSubject(string subjectUID)
		{
			Subject subject = null;

			CheckConnection();

			try
			{
				AlraTo.UMXClient.Packets.SubjectData subjectData = _emaLockingConnection.Client.GetSubject(_emaLockingConnection.Lock, subjectUID);

				subject = ConvertSubjectData(subjectData);
			}
			catch (System.ServiceModel.EndpointNotFoundException ex)
			{
				if (ex.InnerException.Message.Contains("404"))
				{
					throw new ArgumentException("Subject " + subjectUID + " does not exist");
				}

				_emaLockingConnection.HandleException(ex);
			}
			catch (Exception ex)
			{
				_emaLockingConnection.HandleException(ex);
			}

			return subject;
		}

		/// <summary>
		/// Sends only the lock id; no reply is read.
		/// </summary>
		public void VacuumService()
		{
			CheckConnection();

			try
			{
				_emaLockingConnection.Client.VacuumService(_emaLockingConnection.Lock);
			}
			catch (Exception ex)
			{
				_emaLockingConnection.HandleException(ex);
			}
		}

		/// <summary>
		/// Sends the whole converted subject, templates included, and returns the duplicate_uuid
		/// the device reports.
		/// </summary>
		public string IsExistTemplate(Subject subject)
		{
			CheckConnection();

			try
			{
				AlraTo.UMXClient.Packets.DupUUIDResponse response = _emaLockingConnection.Client.IsExistTemplate(_emaLockingConnection.Lock, ConvertSubject(subject));

				return response.duplicateUUID;
			}
			catch (Exception ex)
			{
				_emaLockingConnection.HandleException(ex);
			}
			return "";
		}
		public void AddSubject(Subject subject)
		{
			CheckConnection();

			try
			{
				_emaLockingConnection.Client.AddSubject(_emaLockingConnection.Lock, ConvertSubject(subject));
			}
			catch (System.ServiceModel.ProtocolException ex)
			{
				if (ex.Message.Contains("409"))
				{
					throw new ArgumentException("Subject " + subject.SubjectUID + " already exists");
				}

				_emaLockingConnection.HandleException(ex);
			}
			catch (Exception ex)
			{
				_emaLockingConnection.HandleException(ex);
			}
		}

		/// <summary>
		/// Maps a 404 the same way GetSubject does.
		/// </summary>
		public void DeleteSubject(string subjectUID)
		{
			CheckConnection();

			try
			{
				_emaLockingConnection.Client.DeleteSubject(_emaLockingConnection.Lock, subjectUID);
			}
			catch (System.ServiceModel.EndpointNotFoundException ex)
			{
				if (ex.InnerException.Message.Contains("404"))
				{
					throw new ArgumentException("Subject " + subjectUID + " does not exist");
				}

				_emaLockingConnection.HandleException(ex);
			}
			catch (Exception ex)
			{
				_emaLockingConnection.HandleException(ex);
			}
		}

		/// <summary>
		/// SubjectUID is sent twice: as the addressing argument and inside the converted body.
		/// </summary>
		public void UpdateSubject(Subject subject)
		{
			CheckConnection();

			try
			{
				_emaLockingConnection.Client.UpdateSubject(_emaLockingConnection.Lock, subject.SubjectUID, ConvertSubject(subject));
			}
			catch (System.ServiceModel.EndpointNotFoundException ex)
			{
				if (ex.InnerException.Message.Contains("404"))
				{
					throw new ArgumentException("Subject " + subject.SubjectUID + " does not exist");
				}

				_emaLockingConnection.HandleException(ex);
			}
			catch (Exception ex)
			{
				_emaLockingConnection.HandleException(ex);
			}
		}
		#endregion

		#region Private Methods
		/// <summary>
		/// RecordVersion is always sent as 0. A null EnrolTemplate, or a null eye within it, leaves
		/// that template string null rather than empty. A two-byte template {0x01, 0x02} is sent as
		/// "AQI=".
		/// </summary>
		private Packets.SubjectData ConvertSubject(Subject subject)
		{
			Packets.SubjectData subjectData = new Packets.SubjectData();

			subjectData.UserUUID = subject.SubjectUID;
			subjectData.RecordVersion = 0;
			subjectData.FirstName = subject.FirstName;
			subjectData.LastName = subject.LastName;
			subjectData.WiegandFacility = subject.WiegandFacility;
			subjectData.WiegandSite = subject.WiegandSite;
			subjectData.WiegandCode = subject.WiegandCode;
			subjectData.WiegandCustom = subject.WiegandCustom;

			if (subject.EnrolTemplate != null)
			{
				if (subject.EnrolTemplate.LeftEyeTemplate != null)
				{
					subjectData.LeftEyeTemplate = Convert.ToBase64String(subject.EnrolTemplate.LeftEyeTemplate);
				}
				if (subject.EnrolTemplate.RightEyeTemplate != null)
				{
					subjectData.RightEyeTemplate = Convert.ToBase64String(subject.EnrolTemplate.RightEyeTemplate);
				}
			}

			subjectData.MatchUntil = subject.MatchUntil;

			subjectData.AccessAllowed = subject.AccessAllowed;

			return subjectData;
		}

		/// <summary>
		/// Copies only the UUID and the name; nothing else is in a list item.
		/// </summary>
		private User ConvertUserSimpleData(Packets.UserSimpleData userSimpleData)
		{
			User user = new User();

			user.UserUUID = userSimpleData.UserUUID;
			user.UserName = userSimpleData.UserName;

			return user;
		}

		/// <summary>
		/// Always sets an EnrolTemplate, even when both eye strings are missing, so callers get an
		/// object holding null arrays instead of a null template.
		/// </summary>
		private Subject ConvertSubjectData(Packets.SubjectData subjectData)
		{
			Subject subject = new Subject();

			subject.SubjectUID = subjectData.UserUUID;
			subject.FirstName = subjectData.FirstName;
			subject.LastName = subjectData.LastName;
			subject.WiegandFacility = subjectData.WiegandFacility;
			subject.WiegandSite = subjectData.WiegandSite;
			subject.WiegandCode = subjectData.WiegandCode;
			subject.WiegandCustom = subjectData.WiegandCustom;
			subject.EnrolTemplate = CreateEnrolTemplate(subjectData.LeftEyeTemplate, subjectData.RightEyeTemplate);
			subject.AccessAllowed = subjectData.AccessAllowed;
			subject.MatchUntil = subjectData.MatchUntil;

			return subject;
		}

		/// <summary>
		/// Null and empty strings both give a null array rather than a zero-length one; malformed
		/// Base64 makes Convert.FromBase64String throw FormatException.
		/// </summary>
		private Entities.EnrolTemplate CreateEnrolTemplate(string leftEyeTemplateAsBase64, string rightEyeTemplateAsBase64)
		{
			Byte[] leftEyeTemplate = null;
			if (leftEyeTemplateAsBase64 != null && leftEyeTemplateAsBase64.Length > 0)
			{
				leftEyeTemplate = Convert.FromBase64String(leftEyeTemplateAsBase64);
			}
			Byte[] rightEyeTemplate = null;
			if (rightEyeTemplateAsBase64 != null && rightEyeTemplateAsBase64.Length > 0)
			{
				rightEyeTemplate = Convert.FromBase64String(rightEyeTemplateAsBase64);
			}

			return new EnrolTemplate(leftEyeTemplate, rightEyeTemplate);
		}
		#endregion
	}
}
