/*
 * Reads, inserts and updates rows of t_lantatec_corporations over the SqlConnection inherited from
 * DataSource. The name, kana, city, address and building columns are written through
 * Utf8Hex.Encode and read back through Utf8Hex.Decode. Ids, timestamps, user ids, phone, fax, zip
 * code and prefecture are stored and read as given. An insert takes its id from GetRatedRecordId
 * plus one before the INSERT runs. Both write paths report success as a bool and let database
 * exceptions reach the caller.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Text;
using WelroNo.Data.Db.Entities;
using WelroNo.Data.Db.Helper;

namespace WelroNo.Data.Db.DataSources
{
    public class CorporationData : DataSource
    {
        #region constructor

        public CorporationData(string connectionString)
            : base(connectionString)
        { }

        #endregion

        #region SELECTメソッド

        /// <summary>
        /// Returns every stored corporation ordered by ascending id. An empty table yields an empty
        /// list, not null.
        /// </summary>
        public List<Corporation> SelectCorporations()
        {
            return GetAllCorporation();
        }

        private List<Corporation> GetAllCorporation()
        {
            var corporationList = new List<Corporation>();

            var sb = new StringBuilder();
            sb.Append("SELECT");
            // The order of this column list fixes the ordinals read below: id is 0, the two
            // timestamps are 1–2 and the user ids 3–4. The six name and kana columns are 5–10,
            // phone, fax, zip and prefecture are 11–14, and city, address and building are 15–17.
            sb.Append(" id, created_at, modified_at, created_user_id, modified_user_id, corporation_name, corporation_name_kana, representative_last_name, representative_last_name_kana, representative_first_name, representative_first_name_kana, telephone_number, fax_number, zip_code, prefecture, city, address, building_name_and_room_number");
            sb.Append(" FROM t_lantatec_corporations");
            sb.Append(" ORDER BY id ASC");
            using (var cmd = new SqlCommand(sb.ToString(), this.SqlConnection))
            {
                using (var reader = cmd.ExecuteReader())
                {
                    while (reader.Read())
                    {
                        // pos is advanced after every column so that each read uses the ordinal of
                        // the matching SELECT entry. Adding a column means adding both the SELECT
                        // entry and a read at the same position.
                        var pos = 0;
                        var data = new Corporation();
                        // Each NULL column is skipped, so the Corporation property keeps the
                        // default its class gives it.
                        if (!reader.IsDBNull(pos))
                        {
                            data.Id = reader.GetInt32(pos);
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.CreatedAt = reader.GetDateTime(pos);
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.ModifiedAt = reader.GetDateTime(pos);
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.CreatedUserId = reader.GetString(pos);
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.ModifiedUserId = reader.GetString(pos);
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            // These columns hold text written through Utf8Hex.Encode by
                            // InsertCorporation and UpdateCorporation, so they are passed through
                            // Utf8Hex.Decode before being placed on the entity.
                            data.CorporationName = Utf8Hex.Decode(reader.GetString(pos));
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.CorporationNameKana = Utf8Hex.Decode(reader.GetString(pos));
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.RepresentativeLastName = Utf8Hex.Decode(reader.GetString(pos));
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.RepresentativeLastNameKana = Utf8Hex.Decode(reader.GetString(pos));
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.RepresentativeFirstName = Utf8Hex.Decode(reader.GetString(pos));
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.RepresentativeFirstNameKana = Utf8Hex.Decode(reader.GetString(pos));
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            // Telephone, fax, zip code and prefecture are read without decoding
                            // because both write paths store them unencoded.
                            data.TelephoneNumber = reader.GetString(pos);
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.FaxNumber = reader.GetString(pos);
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.ZipCode = reader.GetString(pos);
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.Prefecture = reader.GetString(pos);
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.City = Utf8Hex.Decode(reader.GetString(pos));
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.Address = Utf8Hex.Decode(reader.GetString(pos));
                        }
                        pos += 1;
                        if (!reader.IsDBNull(pos))
                        {
                            data.BuildingNameAndRoomNumber = Utf8Hex.Decode(reader.GetString(pos));
                        }

                        // Only rows with a positive id are returned; a row whose id is 0 or
                        // negative is left out of the list.
                        if (data.Id > 0)
                        {
                            corporationList.Add(data);
                        }
                    }
                }
            }

            return corporationList;
        }

        #endregion

        #region PRIVATEメソッド

        /// <summary>
        /// Returns the largest id in the table, or 0 when the table is empty: MAX over no rows
        /// gives one NULL value, and the IsDBNull check then leaves ret at 0. InsertCorporation
        /// adds one to the result, so an empty table gives the new row id 1, and a largest id of 41
        /// gives 42.
        /// </summary>
        private int GetRatedRecordId()
        {
            var sb = new StringBuilder();
            //SQL文
            sb.Append("SELECT MAX(id) FROM t_lantatec_corporations;");

            var ret = 0;
            //実行結果処理
            using (var cmd = new SqlCommand(sb.ToString(), this.SqlConnection))
            {
                using (var reader = cmd.ExecuteReader())
                {
                    // An aggregate SELECT MAX returns exactly one row, so this loop body runs
                    // once.
                    while (reader.Read())
                    {
                        if (!reader.IsDBNull(0))
                        {
                            ret = reader.GetInt32(0);
                        }
                    }
                }
            }

            return ret;
        }
        #endregion

        #region INSERTメソッド

        /// <summary>
        /// Inserts corp as a new row and returns true only when the row can be selected back by its
        /// new id. It returns false without touching the database when corp is null or already has
        /// a positive Id, because a positive Id marks a row that UpdateCorporation handles. The new
        /// id is not written back to corp.
        /// </summary>
        public bool InsertCorporation(Corporation corp)
        {

            var ret = false;
            if (corp == null)
            {
                return ret;
            }

            if (corp.Id > 0)
            {
                return ret;
            }

            //コードを採番する
            var intRatedCode = GetRatedRecordId();

            //新規登録用のコードを生成する
            intRatedCode++;


            // intRatedCode now holds MAX(id)+1. It is bound to @id, and the trailing SELECT reuses
            // that same parameter.
            var sb = new StringBuilder();
            //SQL文
            sb.Append("INSERT INTO t_lantatec_corporations (id, created_at, modified_at, created_user_id, modified_user_id, corporation_name, corporation_name_kana, representative_last_name, representative_last_name_kana, representative_first_name, representative_first_name_kana, telephone_number, fax_number, zip_code, prefecture, city, address, building_name_and_room_number)");
            sb.Append(" VALUES (@id, @created_at, @modified_at, @created_user_id, @modified_user_id, @corporation_name, @corporation_name_kana, @representative_last_name, @representative_last_name_kana, @representative_first_name, @representative_first_name_kana, @telephone_number, @fax_number, @zip_code, @prefecture, @city, @address, @building_name_and_room_number)");
            // The SELECT runs in the same batch after the INSERT and is the only statement that
            // returns rows. The reader below therefore sees an id only when a row with @id exists
            // after the insert.
            sb.Append(" ; SELECT id FROM t_lantatec_corporations WHERE id = @id");

            using (var cmd = new SqlCommand(sb.ToString(), this.SqlConnection))
            {
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@id", SqlDbType.Int, intRatedCode);
                // created_at and modified_at each take DateTime.Now at binding time, and the user
                // ids are copied from corp without encoding.
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@created_at", SqlDbType.NVarChar, DateTime.Now);
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@modified_at", SqlDbType.NVarChar, DateTime.Now);
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@created_user_id", SqlDbType.NVarChar, corp.CreatedUserId);
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@modified_user_id", SqlDbType.NVarChar, corp.ModifiedUserId);
                // These texts are passed through Utf8Hex.Encode so that the Decode calls in
                // GetAllCorporation can restore them.
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@corporation_name", SqlDbType.NVarChar, Utf8Hex.Encode(corp.CorporationName));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@corporation_name_kana", SqlDbType.NVarChar, Utf8Hex.Encode(corp.CorporationNameKana));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@representative_last_name", SqlDbType.NVarChar, Utf8Hex.Encode(corp.RepresentativeLastName));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@representative_last_name_kana", SqlDbType.NVarChar, Utf8Hex.Encode(corp.RepresentativeLastNameKana));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@representative_first_name", SqlDbType.NVarChar, Utf8Hex.Encode(corp.RepresentativeFirstName));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@representative_first_name_kana", SqlDbType.NVarChar, Utf8Hex.Encode(corp.RepresentativeFirstNameKana));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@telephone_number", SqlDbType.NVarChar, corp.TelephoneNumber);
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@fax_number", SqlDbType.NVarChar, corp.FaxNumber);
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@zip_code", SqlDbType.NVarChar, corp.ZipCode);
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@prefecture", SqlDbType.NVarChar, corp.Prefecture);
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@city", SqlDbType.NVarChar, Utf8Hex.Encode(corp.City));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@address", SqlDbType.NVarChar, Utf8Hex.Encode(corp.Address));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@building_name_and_room_number", SqlDbType.NVarChar, Utf8Hex.Encode(corp.BuildingNameAndRoomNumber));

                // newId stays 0 unless the trailing SELECT returns a non-NULL id, and only a
                // positive newId turns into a true result.
                var newId = 0;
                // Any exception from the batch is rethrown, so a false result means only that no
                // id came back, not that the database call failed.
                try
                {
                    using (var reader = cmd.ExecuteReader())
                    {
                        if (reader.Read())
                        {
                            if (!reader.IsDBNull(0)) newId = reader.GetInt32(0);
                        }
                    }
                }
                catch (Exception ex)
                {
                    throw ex;
                }

                if (newId > 0)
                {
                    ret = true;
                }
            }

            return ret;
        }

        #endregion

        #region UPDATEメソッド

        /// <summary>
        /// Overwrites the editable columns of the row whose id equals corp.Id and returns true when
        /// at least one row changed. It returns false without querying for a null corp or an Id
        /// below 1. created_at and created_user_id are not in the SET list, so they keep the values
        /// written at insert time.
        /// </summary>
        public bool UpdateCorporation(Corporation corp)
        {

            var ret = false;
            if (corp == null)
            {
                return ret;
            }

            if (corp.Id < 1)
            {
                return ret;
            }

            var sb = new StringBuilder();
            //SQL文
            sb.Append("UPDATE t_lantatec_corporations" );
            sb.Append(" SET");
            sb.Append(" modified_at = @modified_at,");
            sb.Append(" modified_user_id = @modified_user_id,");
            sb.Append(" corporation_name = @corporation_name,");
            sb.Append(" corporation_name_kana = @corporation_name_kana,");
            sb.Append(" representative_last_name = @representative_last_name,");
            sb.Append(" representative_last_name_kana = @representative_last_name_kana,");
            sb.Append(" representative_first_name = @representative_first_name,");
            sb.Append(" representative_first_name_kana = @representative_first_name_kana,");
            sb.Append(" telephone_number = @telephone_number,");
            sb.Append(" fax_number = @fax_number,");
            sb.Append(" zip_code = @zip_code,");
            sb.Append(" prefecture = @prefecture,");
            sb.Append(" city = @city,");
            sb.Append(" address = @address,");
            sb.Append(" building_name_and_room_number = @building_name_and_room_number");
            // Rows are matched on id alone. If no row has that id, ExecuteNonQuery returns 0 and
            // the method returns false instead of inserting.
            sb.Append(" WHERE id = @id");

            using (var cmd = new SqlCommand(sb.ToString(), this.SqlConnection))
            {
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@id", SqlDbType.Int, corp.Id);
                // modified_at takes the current local time on every update, whatever corp carries.
                // The encoded columns follow the same Utf8Hex rule as the insert, so reads stay
                // consistent.
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@modified_at", SqlDbType.NVarChar, DateTime.Now);
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@modified_user_id", SqlDbType.NVarChar, corp.ModifiedUserId);
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@corporation_name", SqlDbType.NVarChar, Utf8Hex.Encode(corp.CorporationName));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@corporation_name_kana", SqlDbType.NVarChar, Utf8Hex.Encode(corp.CorporationNameKana));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@representative_last_name", SqlDbType.NVarChar, Utf8Hex.Encode(corp.RepresentativeLastName));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@representative_last_name_kana", SqlDbType.NVarChar, Utf8Hex.Encode(corp.RepresentativeLastNameKana));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@representative_first_name", SqlDbType.NVarChar, Utf8Hex.Encode(corp.RepresentativeFirstName));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@representative_first_name_kana", SqlDbType.NVarChar, Utf8Hex.Encode(corp.RepresentativeFirstNameKana));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@telephone_number", SqlDbType.NVarChar, corp.TelephoneNumber);
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@fax_number", SqlDbType.NVarChar, corp.FaxNumber);
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@zip_code", SqlDbType.NVarChar, corp.ZipCode);
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@prefecture", SqlDbType.NVarChar, corp.Prefecture);
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@city", SqlDbType.NVarChar, Utf8Hex.Encode(corp.City));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@address", SqlDbType.NVarChar, Utf8Hex.Encode(corp.Address));
                Helper.SqlHelper.AddParameter(cmd, ParameterDirection.Input, "@building_name_and_room_number", SqlDbType.NVarChar, Utf8Hex.Encode(corp.BuildingNameAndRoomNumber));

                var count = 0;
                try
                {
                    // ExecuteNonQuery returns the affected-row count, normally 1 for an existing
                    // id. Exceptions are rethrown rather than reported as false.
                    count = cmd.ExecuteNonQuery();
                }
                catch (Exception ex)
                {
                    throw ex;
                }

                if (count > 0)
                {
                    ret = true;
                }
            }

            return ret;
        }
        #endregion
    }
}
