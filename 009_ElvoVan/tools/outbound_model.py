#!/usr/bin/env python3
"""Writes ContextOutbound's model metadata (009_ElvoVan/src/ContextOutbound.csdl/.ssdl/.msl) from the
code: the DbSets of ContextOutbound.Model/.SetsAndOrderProcedures, the properties of their entity classes (ElvoVan's compiled
.vb files and 011 FensaLia's .cs), and the function imports that ContextOutbound's *Procedures pieces wrap.
Store side: MariaDB through the Oracle.DataAccess.Client stand-in (MySQL manifest, token 5.6);
package procedures PK_X.SP_Y. Run it again after an entity class or wrapper changes."""
import re, glob, os, html
SRC = os.path.join(os.path.dirname(os.path.abspath(__file__)), '..', 'src')
ROOT = os.path.join(SRC, '..', '..')
# Views whose rows repeat the first id: their keys (EF keeps one object per key).
KEYS = {'VOB_PROCESS_OUTORDERLINES_VO2': ['PRO_ID', 'MAI_ID'], 'VOB_PROCESS_ORDERLINES_VO2': ['PRO_ID', 'OBO_ID', 'MAI_ID', 'UOM_ID'], 'VOB_PICKING_TASKLINES_VO1': ['TPK_ID', 'TPL_ID'], 'VOB_WAYBILLS_VO4': ['WAY_ID', 'MAI_SKU'], 'VOB_WAYBILLS_VO3': ['WAY_ID', 'LINE'], 'VMT_LOADER_LOG_VO1': ['ILDRG_PROCESS_ID', 'ILDRG_LINE', 'ILDRG_ERROR_MESSAGE']}
# Columns another part named differently in a table both read: entity property -> column.
COLUMNS = {'TOB_OUTBOUND_ORDERLINES': {'OOL_OUTORDER_ID': 'OOL_ORDER_ID', 'OOL_QTY_BOOKED': 'OOL_QTY_BOOKING'}}
def col(t, n): return COLUMNS.get(t, {}).get(n, n)
# Output parameters are text: the callers pass ObjectParameter(name, "") and read Value as a string.
OUT_TYPES = {}
proj = open(os.path.join(SRC, 'ElvoVan.vbproj')).read()
removed = set(re.findall(r'<Compile Remove="([^"]+)"', proj))
def vbfiles():
    for f in glob.glob(os.path.join(SRC, '**', '*.vb'), recursive=True):
        rel = os.path.relpath(f, SRC)
        if rel not in removed and '/obj/' not in f: yield f
VB = {'Long': 'Int64', 'Integer': 'Int32', 'Short': 'Int16', 'Decimal': 'Decimal', 'Date': 'DateTime', 'DateTime': 'DateTime',
      'String': 'String', 'Double': 'Double', 'Boolean': 'Boolean', 'Byte()': 'Binary', 'Single': 'Single'}
CS = {'long': 'Int64', 'int': 'Int32', 'short': 'Int16', 'decimal': 'Decimal', 'DateTime': 'DateTime', 'string': 'String',
      'double': 'Double', 'bool': 'Boolean', 'byte[]': 'Binary'}
STORE = {'Int64': 'bigint', 'Int32': 'int', 'Int16': 'smallint', 'Decimal': 'decimal', 'DateTime': 'datetime', 'String': 'varchar',
         'Double': 'double', 'Boolean': 'bool', 'Binary': 'longblob', 'Single': 'float'}
classes = {}
for f in vbfiles():
    s = open(f, encoding='utf-8-sig', errors='replace').read()
    for m in re.finditer(r'^\s*(?:Partial\s+)?(?:Public\s+)?(?:Partial\s+)?Class\s+(\w+)\s*$(.*?)^\s*End Class', s, re.M | re.S):
        props = classes.setdefault(m.group(1), [])
        for p in re.finditer(r'^\s*(?:Public )?Property (\w+)(?:\(\))? As (Nullable\(Of (\w+)\)|(\w+)\?|(\w+(?:\(\))?))\s*$', m.group(2), re.M):
            t = p.group(3) or p.group(4) or p.group(5)
            if t in VB: props.append((p.group(1), VB[t], bool(p.group(3) or p.group(4)) or VB[t] in ('String', 'Binary')))
for f in glob.glob(os.path.join(ROOT, '011_FensaLia', 'src', '*.cs')):
    s = open(f, encoding='utf-8-sig').read()
    for m in re.finditer(r'public (?:partial )?class (\w+)\s*\{(.*?)\n    \}', s, re.S):
        if m.group(1) in classes: continue
        props = classes.setdefault(m.group(1), [])
        for p in re.finditer(r'public (\w+(?:\[\])?)(\??) (\w+) \{ get; set; \}', m.group(2)):
            if p.group(1) in CS: props.append((p.group(3), CS[p.group(1)], bool(p.group(2)) or CS[p.group(1)] in ('String', 'Binary')))
# ContextOutbound's pieces: the first two hold the DbSets, all but the first the function imports.
PIECES = ['Model', 'SetsAndOrderProcedures', 'ValidatedProcedures', 'PriorityAndZoneProcedures', 'BatchAndReplenishProcedures',
          'BookingAndJobProcedures', 'PlanningAndPickingProcedures', 'LabelAndReleaseProcedures']
ctx = ''.join(open(os.path.join(SRC, 'ContextOutbound.%s.vb' % i), encoding='utf-8-sig').read() for i in PIECES[:2])
sets = re.findall(r'Public Property (\w+)(?:\(\))? As DbSet\(Of (\w+)\)', ctx)
sets = [(n, t) for n, t in sets if classes.get(t)]
# Where database/ holds the table or view (another part's or ours), only the columns it has are mapped;
# a property the object lacks stays an unmapped CLR property.
DB = os.path.join(ROOT, 'database')
for n, t in sets:
    for d in ('tables', 'views'):
        f = os.path.join(DB, d, t + '.sql')
        if os.path.exists(f):
            sql = open(f).read().upper()
            classes[t] = [p for p in classes[t] if re.search(r'\b' + col(t, p[0]) + r'\b', sql)]
sets = [(n, t) for n, t in sets if classes[t]]
def key(t, props):
    if t in KEYS: return KEYS[t]
    names = [p[0] for p in props]
    pref = max(set(n.split('_')[0] for n in names), key=lambda x: sum(n.startswith(x + '_') for n in names))
    if pref + '_ID' in names: return [pref + '_ID']
    ids = [n for n in names if n.endswith('_ID')]
    return [ids[0] if ids else names[0]]
funcs = []
for i in PIECES[1:]:
    s = open(os.path.join(SRC, 'ContextOutbound.%s.vb' % i), encoding='utf-8-sig').read()
    for m in re.finditer(r'Public Overridable Function (\w+)\((.*?)\) As Integer(.*?)End Function', s, re.S):
        name, args, body = m.group(1), m.group(2), m.group(3)
        k = body.index('ObjectContext.ExecuteFunction(') + len('ObjectContext.ExecuteFunction(')
        depth, j = 1, k
        while depth:
            depth += {'(': 1, ')': -1}.get(body[j], 0); j += 1
        call = re.sub(r'^\s*"\w+"', '', body[k:j - 1])
        order = re.findall(r'(\w+)', call)
        ps = {}
        for a in re.finditer(r'(?:ByVal )?(\w+) As (Nullable\(Of (?:[\w]+\.)*(\w+)\)|(\w+))', args):
            ps[a.group(1)] = a.group(3) or a.group(4)
        params = []
        for o in order:
            a = o[:-9]
            if o.endswith('Parameter') and a not in ps and a.startswith('p') and 'p_' + a[1:] in ps: a = 'p_' + a[1:]  # pX for p_X
            if o.endswith('Parameter') and a in ps:
                pn = re.search(r'New ObjectParameter\("(\w+)"', body[body.find(o + ' As ObjectParameter'):]).group(1)
                params.append((pn, 'In', VB[ps[a]]))
            elif o in ps:
                params.append((o, 'Out', OUT_TYPES.get(o.upper(), 'String')))
        pkg, proc = (name.split('_SP_', 1)[0], 'SP_' + name.split('_SP_', 1)[1]) if '_SP_' in name else ('PK_OUTBOUND', name[len('PK_OUTBOUND_'):])
        funcs.append((name, pkg + '.' + proc, params))
def prop_csdl(n, t, nul):
    extra = ' Precision="18" Scale="4"' if t == 'Decimal' else ''
    return '<Property Name="%s" Type="%s" Nullable="%s"%s />' % (n, t, 'true' if nul else 'false', extra)
def prop_ssdl(n, t, nul):
    extra = ' Precision="18" Scale="4"' if t == 'Decimal' else (' MaxLength="4000"' if t == 'String' else '')
    return '<Property Name="%s" Type="%s" Nullable="%s"%s />' % (n, STORE[t], 'true' if nul else 'false', extra)
c = ['<?xml version="1.0" encoding="utf-8"?>',
     '<!-- ContextOutbound conceptual model (009 ElvoVan), written by 009_ElvoVan/tools/outbound_model.py from the entity classes and ContextOutbound.*.vb. -->',
     '<Schema Namespace="ContextOutboundModel" Alias="Self" xmlns:annotation="http://schemas.microsoft.com/ado/2009/02/edm/annotation" xmlns="http://schemas.microsoft.com/ado/2009/11/edm">',
     '  <EntityContainer Name="ContextOutbound" annotation:LazyLoadingEnabled="true">']
s_ = ['<?xml version="1.0" encoding="utf-8"?>',
      '<!-- ContextOutbound store model: MariaDB database dalvodex through the Oracle.DataAccess.Client stand-in (MySQL manifest); procedures live in packages PK_X.SP_Y. -->',
      '<Schema Namespace="ContextOutbound.Store" Alias="Self" Provider="Oracle.DataAccess.Client" ProviderManifestToken="5.6" xmlns:store="http://schemas.microsoft.com/ado/2007/12/edm/EntityStoreSchemaGenerator" xmlns="http://schemas.microsoft.com/ado/2009/11/edm/ssdl">',
      '  <EntityContainer Name="ContextOutboundStoreContainer">']
m_ = ['<?xml version="1.0" encoding="utf-8"?>',
      '<!-- ContextOutbound mapping: each entity set to its table or view, column for column, and each function import to its package procedure. -->',
      '<Mapping Space="C-S" xmlns="http://schemas.microsoft.com/ado/2009/11/mapping/cs">',
      '  <EntityContainerMapping StorageEntityContainer="ContextOutboundStoreContainer" CdmEntityContainer="ContextOutbound">']
for n, t in sets:
    c.append('    <EntitySet Name="%s" EntityType="Self.%s" />' % (n, t))
    kind = 'Views' if t[0] == 'V' or t.endswith('_VL') or t.startswith('RPT') else 'Tables'
    s_.append('    <EntitySet Name="%s" EntityType="Self.%s" Schema="dalvodex" Table="%s" store:Type="%s" />' % (t, t, t, kind))
    m_.append('    <EntitySetMapping Name="%s"><EntityTypeMapping TypeName="ContextOutboundModel.%s"><MappingFragment StoreEntitySet="%s">' % (n, t, t))
    m_ += ['      <ScalarProperty Name="%s" ColumnName="%s" />' % (p[0], col(t, p[0])) for p in classes[t]]
    m_.append('    </MappingFragment></EntityTypeMapping></EntitySetMapping>')
for name, store, params in funcs:
    c.append('    <FunctionImport Name="%s">' % name)
    c += ['      <Parameter Name="%s" Mode="%s" Type="%s" />' % p for p in params]
    c.append('    </FunctionImport>')
    m_.append('    <FunctionImportMapping FunctionImportName="%s" FunctionName="ContextOutbound.Store.%s" />' % (name, name))
c.append('  </EntityContainer>'); s_.append('  </EntityContainer>')
for n, t in sets:
    props = classes[t]; k = key(t, props)
    for body, fn, nm in ((c, prop_csdl, lambda n: n), (s_, prop_ssdl, lambda n: col(t, n))):
        body.append('  <EntityType Name="%s">' % t)
        body.append('    <Key>' + ''.join('<PropertyRef Name="%s" />' % nm(x) for x in k) + '</Key>')
        body += ['    ' + fn(nm(p[0]), p[1], p[2] and p[0] not in k) for p in props]
        body.append('  </EntityType>')
for name, store, params in funcs:
    s_.append('  <Function Name="%s" Aggregate="false" BuiltIn="false" NiladicFunction="false" IsComposable="false" ParameterTypeSemantics="AllowImplicitConversion" StoreFunctionName="%s" Schema="dalvodex">' % (name, store))
    s_ += ['    <Parameter Name="%s" Type="%s" Mode="%s" />' % (p[0], STORE[p[2]], p[1]) for p in params]
    s_.append('  </Function>')
c.append('</Schema>'); s_.append('</Schema>'); m_ += ['  </EntityContainerMapping>', '</Mapping>']
for ext, body in (('csdl', c), ('ssdl', s_), ('msl', m_)):
    open(os.path.join(SRC, 'ContextOutbound.' + ext), 'w').write('\n'.join(body) + '\n')
print(len(sets), 'entity sets,', len(funcs), 'function imports')
