namespace ex1201 {
    using System;
    
    
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    [global::System.Serializable()]
    [global::System.Diagnostics.DebuggerStepThroughAttribute()]
    [global::System.ComponentModel.DesignerCategoryAttribute("code")]
    [global::System.ComponentModel.ToolboxItem(true)]
    public class addressdetail1 : global::System.Data.DataSet {
        
        private addressdetail1.detailDataTable tabledetail;
        
        public addressdetail1() {
            this.InitClass();
            global::System.ComponentModel.CollectionChangeEventHandler schemaChangedHandler = new global::System.ComponentModel.CollectionChangeEventHandler(this.SchemaChanged);
            this.Tables.CollectionChanged += schemaChangedHandler;
            this.Relations.CollectionChanged += schemaChangedHandler;
        }
        
        protected addressdetail1(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) {
            string strSchema = ((string)(info.GetValue("XmlSchema", typeof(string))));
            if ((strSchema != null)) {
                global::System.Data.DataSet ds = new global::System.Data.DataSet();
                global::System.Xml.XmlTextReader schemaReader = new global::System.Xml.XmlTextReader(new global::System.IO.StringReader(strSchema));
                schemaReader.DtdProcessing = global::System.Xml.DtdProcessing.Prohibit;
                schemaReader.XmlResolver = null;
                ds.ReadXmlSchema(schemaReader);
                if ((ds.Tables["detail"] != null)) {
                    this.Tables.Add(new addressdetail1.detailDataTable(ds.Tables["detail"]));
                }
                this.DataSetName = ds.DataSetName;
                this.Prefix = ds.Prefix;
                this.Namespace = ds.Namespace;
                this.Locale = ds.Locale;
                this.CaseSensitive = ds.CaseSensitive;
                this.EnforceConstraints = ds.EnforceConstraints;
                this.Merge(ds, false, global::System.Data.MissingSchemaAction.Add);
                this.InitVars();
            }
            else {
                this.InitClass();
            }
            this.GetSerializationData(info, context);
            global::System.ComponentModel.CollectionChangeEventHandler schemaChangedHandler = new global::System.ComponentModel.CollectionChangeEventHandler(this.SchemaChanged);
            this.Tables.CollectionChanged += schemaChangedHandler;
            this.Relations.CollectionChanged += schemaChangedHandler;
        }
        
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public addressdetail1.detailDataTable detail {
            get {
                return this.tabledetail;
            }
        }
        
        public override global::System.Data.DataSet Clone() {
            addressdetail1 cln = ((addressdetail1)(base.Clone()));
            cln.InitVars();
            return cln;
        }
        
        protected override bool ShouldSerializeTables() {
            return false;
        }
        
        protected override bool ShouldSerializeRelations() {
            return false;
        }
        
        protected override void ReadXmlSerializable(global::System.Xml.XmlReader reader) {
            this.Reset();
            global::System.Data.DataSet ds = new global::System.Data.DataSet();
            ds.ReadXml(reader);
            if ((ds.Tables["detail"] != null)) {
                this.Tables.Add(new addressdetail1.detailDataTable(ds.Tables["detail"]));
            }
            this.DataSetName = ds.DataSetName;
            this.Prefix = ds.Prefix;
            this.Namespace = ds.Namespace;
            this.Locale = ds.Locale;
            this.CaseSensitive = ds.CaseSensitive;
            this.EnforceConstraints = ds.EnforceConstraints;
            this.Merge(ds, false, global::System.Data.MissingSchemaAction.Add);
            this.InitVars();
        }
        
        protected override global::System.Xml.Schema.XmlSchema GetSchemaSerializable() {
            global::System.IO.MemoryStream stream = new global::System.IO.MemoryStream();
            this.WriteXmlSchema(new global::System.Xml.XmlTextWriter(stream, null));
            stream.Position = 0;
            return global::System.Xml.Schema.XmlSchema.Read(new global::System.Xml.XmlTextReader(stream), null);
        }
        
        internal void InitVars() {
            this.tabledetail = ((addressdetail1.detailDataTable)(this.Tables["detail"]));
            if ((this.tabledetail != null)) {
                this.tabledetail.InitVars();
            }
        }
        
        private void InitClass() {
            this.DataSetName = "addressdetail1";
            this.Prefix = "";
            this.Namespace = "http://www.tempuri.org/addressdetail1.xsd";
            this.Locale = new global::System.Globalization.CultureInfo("zh-CN");
            this.CaseSensitive = false;
            this.EnforceConstraints = true;
            this.tabledetail = new addressdetail1.detailDataTable();
            this.Tables.Add(this.tabledetail);
        }
        
        private bool ShouldSerializedetail() {
            return false;
        }
        
        private void SchemaChanged(object sender, global::System.ComponentModel.CollectionChangeEventArgs e) {
            if ((e.Action == global::System.ComponentModel.CollectionChangeAction.Remove)) {
                this.InitVars();
            }
        }
        
        public delegate void detailRowChangeEventHandler(object sender, addressdetail1.detailRowChangeEvent e);
        
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        [global::System.Diagnostics.DebuggerStepThroughAttribute()]
        public class detailDataTable : global::System.Data.DataTable, global::System.Collections.IEnumerable {
            
            private global::System.Data.DataColumn columnaddress;
            
            private global::System.Data.DataColumn columnbirth;
            
            private global::System.Data.DataColumn columnbp;
            
            private global::System.Data.DataColumn columndemo;
            
            private global::System.Data.DataColumn columnemail;
            
            private global::System.Data.DataColumn columnid;
            
            private global::System.Data.DataColumn columnmobile;
            
            private global::System.Data.DataColumn columnname;
            
            private global::System.Data.DataColumn columnpc;
            
            private global::System.Data.DataColumn columnphone;
            
            public event addressdetail1.detailRowChangeEventHandler detailRowChanging;
            
            public event addressdetail1.detailRowChangeEventHandler detailRowDeleting;
            
            public event addressdetail1.detailRowChangeEventHandler detailRowDeleted;
            
            public event addressdetail1.detailRowChangeEventHandler detailRowChanged;
            
            internal detailDataTable() : 
                    base("detail") {
                this.InitClass();
            }
            
            internal detailDataTable(global::System.Data.DataTable table) : 
                    base(table.TableName) {
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                if ((string.CompareOrdinal(table.Locale.ToString(), table.DataSet.Locale.ToString()) != 0)) {
                    this.Locale = table.Locale;
                }
                if ((string.CompareOrdinal(table.Namespace, table.DataSet.Namespace) != 0)) {
                    this.Namespace = table.Namespace;
                }
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
                this.DisplayExpression = table.DisplayExpression;
            }
            
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            internal global::System.Data.DataColumn addressColumn {
                get {
                    return this.columnaddress;
                }
            }
            
            internal global::System.Data.DataColumn birthColumn {
                get {
                    return this.columnbirth;
                }
            }
            
            internal global::System.Data.DataColumn bpColumn {
                get {
                    return this.columnbp;
                }
            }
            
            internal global::System.Data.DataColumn demoColumn {
                get {
                    return this.columndemo;
                }
            }
            
            internal global::System.Data.DataColumn emailColumn {
                get {
                    return this.columnemail;
                }
            }
            
            internal global::System.Data.DataColumn idColumn {
                get {
                    return this.columnid;
                }
            }
            
            internal global::System.Data.DataColumn mobileColumn {
                get {
                    return this.columnmobile;
                }
            }
            
            internal global::System.Data.DataColumn nameColumn {
                get {
                    return this.columnname;
                }
            }
            
            internal global::System.Data.DataColumn pcColumn {
                get {
                    return this.columnpc;
                }
            }
            
            internal global::System.Data.DataColumn phoneColumn {
                get {
                    return this.columnphone;
                }
            }
            
            public addressdetail1.detailRow this[int index] {
                get {
                    return ((addressdetail1.detailRow)(this.Rows[index]));
                }
            }
            
            public void AdddetailRow(addressdetail1.detailRow row) {
                this.Rows.Add(row);
            }
            
            public addressdetail1.detailRow AdddetailRow(string address, System.DateTime birth, string bp, string demo, string email, string mobile, string name, string pc, string phone) {
                addressdetail1.detailRow rowdetailRow = ((addressdetail1.detailRow)(this.NewRow()));
                rowdetailRow.ItemArray = new object[] {
                        address,
                        birth,
                        bp,
                        demo,
                        email,
                        null,
                        mobile,
                        name,
                        pc,
                        phone};
                this.Rows.Add(rowdetailRow);
                return rowdetailRow;
            }
            
            public addressdetail1.detailRow FindByid(int id) {
                return ((addressdetail1.detailRow)(this.Rows.Find(new object[] {
                            id})));
            }
            
            public global::System.Collections.IEnumerator GetEnumerator() {
                return this.Rows.GetEnumerator();
            }
            
            public override global::System.Data.DataTable Clone() {
                addressdetail1.detailDataTable cln = ((addressdetail1.detailDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }
            
            protected override global::System.Data.DataTable CreateInstance() {
                return new addressdetail1.detailDataTable();
            }
            
            internal void InitVars() {
                this.columnaddress = this.Columns["address"];
                this.columnbirth = this.Columns["birth"];
                this.columnbp = this.Columns["bp"];
                this.columndemo = this.Columns["demo"];
                this.columnemail = this.Columns["email"];
                this.columnid = this.Columns["id"];
                this.columnmobile = this.Columns["mobile"];
                this.columnname = this.Columns["name"];
                this.columnpc = this.Columns["pc"];
                this.columnphone = this.Columns["phone"];
            }
            
            private void InitClass() {
                this.columnaddress = new global::System.Data.DataColumn("address", typeof(string), null, global::System.Data.MappingType.Element);
                this.Columns.Add(this.columnaddress);
                this.columnbirth = new global::System.Data.DataColumn("birth", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                this.Columns.Add(this.columnbirth);
                this.columnbp = new global::System.Data.DataColumn("bp", typeof(string), null, global::System.Data.MappingType.Element);
                this.Columns.Add(this.columnbp);
                this.columndemo = new global::System.Data.DataColumn("demo", typeof(string), null, global::System.Data.MappingType.Element);
                this.Columns.Add(this.columndemo);
                this.columnemail = new global::System.Data.DataColumn("email", typeof(string), null, global::System.Data.MappingType.Element);
                this.Columns.Add(this.columnemail);
                this.columnid = new global::System.Data.DataColumn("id", typeof(int), null, global::System.Data.MappingType.Element);
                this.Columns.Add(this.columnid);
                this.columnmobile = new global::System.Data.DataColumn("mobile", typeof(string), null, global::System.Data.MappingType.Element);
                this.Columns.Add(this.columnmobile);
                this.columnname = new global::System.Data.DataColumn("name", typeof(string), null, global::System.Data.MappingType.Element);
                this.Columns.Add(this.columnname);
                this.columnpc = new global::System.Data.DataColumn("pc", typeof(string), null, global::System.Data.MappingType.Element);
                this.Columns.Add(this.columnpc);
                this.columnphone = new global::System.Data.DataColumn("phone", typeof(string), null, global::System.Data.MappingType.Element);
                this.Columns.Add(this.columnphone);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("Constraint1", new global::System.Data.DataColumn[] {
                                this.columnid}, true));
                this.columnid.AutoIncrement = true;
                this.columnid.AllowDBNull = false;
                this.columnid.Unique = true;
            }
            
            public addressdetail1.detailRow NewdetailRow() {
                return ((addressdetail1.detailRow)(this.NewRow()));
            }
            
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new addressdetail1.detailRow(builder);
            }
            
            protected override global::System.Type GetRowType() {
                return typeof(addressdetail1.detailRow);
            }
            
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.detailRowChanged != null)) {
                    this.detailRowChanged(this, new addressdetail1.detailRowChangeEvent(((addressdetail1.detailRow)(e.Row)), e.Action));
                }
            }
            
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.detailRowChanging != null)) {
                    this.detailRowChanging(this, new addressdetail1.detailRowChangeEvent(((addressdetail1.detailRow)(e.Row)), e.Action));
                }
            }
            
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.detailRowDeleted != null)) {
                    this.detailRowDeleted(this, new addressdetail1.detailRowChangeEvent(((addressdetail1.detailRow)(e.Row)), e.Action));
                }
            }
            
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.detailRowDeleting != null)) {
                    this.detailRowDeleting(this, new addressdetail1.detailRowChangeEvent(((addressdetail1.detailRow)(e.Row)), e.Action));
                }
            }
            
            public void RemovedetailRow(addressdetail1.detailRow row) {
                this.Rows.Remove(row);
            }
        }
        
        /// <summary>
        ///Represents strongly named DataRow class.
        ///</summary>
        [global::System.Diagnostics.DebuggerStepThroughAttribute()]
        public class detailRow : global::System.Data.DataRow {
            
            private addressdetail1.detailDataTable tabledetail;
            
            internal detailRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tabledetail = ((addressdetail1.detailDataTable)(this.Table));
            }
            
            public string address {
                get {
                    try {
                        return ((string)(this[this.tabledetail.addressColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("无法获取值，因为它是 DBNull。", e);
                    }
                }
                set {
                    this[this.tabledetail.addressColumn] = value;
                }
            }
            
            public System.DateTime birth {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tabledetail.birthColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("无法获取值，因为它是 DBNull。", e);
                    }
                }
                set {
                    this[this.tabledetail.birthColumn] = value;
                }
            }
            
            public string bp {
                get {
                    try {
                        return ((string)(this[this.tabledetail.bpColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("无法获取值，因为它是 DBNull。", e);
                    }
                }
                set {
                    this[this.tabledetail.bpColumn] = value;
                }
            }
            
            public string demo {
                get {
                    try {
                        return ((string)(this[this.tabledetail.demoColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("无法获取值，因为它是 DBNull。", e);
                    }
                }
                set {
                    this[this.tabledetail.demoColumn] = value;
                }
            }
            
            public string email {
                get {
                    try {
                        return ((string)(this[this.tabledetail.emailColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("无法获取值，因为它是 DBNull。", e);
                    }
                }
                set {
                    this[this.tabledetail.emailColumn] = value;
                }
            }
            
            public int id {
                get {
                    return ((int)(this[this.tabledetail.idColumn]));
                }
                set {
                    this[this.tabledetail.idColumn] = value;
                }
            }
            
            public string mobile {
                get {
                    try {
                        return ((string)(this[this.tabledetail.mobileColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("无法获取值，因为它是 DBNull。", e);
                    }
                }
                set {
                    this[this.tabledetail.mobileColumn] = value;
                }
            }
            
            public string name {
                get {
                    try {
                        return ((string)(this[this.tabledetail.nameColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("无法获取值，因为它是 DBNull。", e);
                    }
                }
                set {
                    this[this.tabledetail.nameColumn] = value;
                }
            }
            
            public string pc {
                get {
                    try {
                        return ((string)(this[this.tabledetail.pcColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("无法获取值，因为它是 DBNull。", e);
                    }
                }
                set {
                    this[this.tabledetail.pcColumn] = value;
                }
            }
            
            public string phone {
                get {
                    try {
                        return ((string)(this[this.tabledetail.phoneColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("无法获取值，因为它是 DBNull。", e);
                    }
                }
                set {
                    this[this.tabledetail.phoneColumn] = value;
                }
            }
            
            public bool IsaddressNull() {
                return this.IsNull(this.tabledetail.addressColumn);
            }
            
            public void SetaddressNull() {
                this[this.tabledetail.addressColumn] = global::System.Convert.DBNull;
            }
            
            public bool IsbirthNull() {
                return this.IsNull(this.tabledetail.birthColumn);
            }
            
            public void SetbirthNull() {
                this[this.tabledetail.birthColumn] = global::System.Convert.DBNull;
            }
            
            public bool IsbpNull() {
                return this.IsNull(this.tabledetail.bpColumn);
            }
            
            public void SetbpNull() {
                this[this.tabledetail.bpColumn] = global::System.Convert.DBNull;
            }
            
            public bool IsdemoNull() {
                return this.IsNull(this.tabledetail.demoColumn);
            }
            
            public void SetdemoNull() {
                this[this.tabledetail.demoColumn] = global::System.Convert.DBNull;
            }
            
            public bool IsemailNull() {
                return this.IsNull(this.tabledetail.emailColumn);
            }
            
            public void SetemailNull() {
                this[this.tabledetail.emailColumn] = global::System.Convert.DBNull;
            }
            
            public bool IsmobileNull() {
                return this.IsNull(this.tabledetail.mobileColumn);
            }
            
            public void SetmobileNull() {
                this[this.tabledetail.mobileColumn] = global::System.Convert.DBNull;
            }
            
            public bool IsnameNull() {
                return this.IsNull(this.tabledetail.nameColumn);
            }
            
            public void SetnameNull() {
                this[this.tabledetail.nameColumn] = global::System.Convert.DBNull;
            }
            
            public bool IspcNull() {
                return this.IsNull(this.tabledetail.pcColumn);
            }
            
            public void SetpcNull() {
                this[this.tabledetail.pcColumn] = global::System.Convert.DBNull;
            }
            
            public bool IsphoneNull() {
                return this.IsNull(this.tabledetail.phoneColumn);
            }
            
            public void SetphoneNull() {
                this[this.tabledetail.phoneColumn] = global::System.Convert.DBNull;
            }
        }
        
        /// <summary>
        ///Row event argument class
        ///</summary>
        [global::System.Diagnostics.DebuggerStepThroughAttribute()]
        public class detailRowChangeEvent : global::System.EventArgs {
            
            private addressdetail1.detailRow eventRow;
            
            private global::System.Data.DataRowAction eventAction;
            
            public detailRowChangeEvent(addressdetail1.detailRow row, global::System.Data.DataRowAction action) {
                this.eventRow = row;
                this.eventAction = action;
            }
            
            public addressdetail1.detailRow Row {
                get {
                    return this.eventRow;
                }
            }
            
            public global::System.Data.DataRowAction Action {
                get {
                    return this.eventAction;
                }
            }
        }
    }
}
