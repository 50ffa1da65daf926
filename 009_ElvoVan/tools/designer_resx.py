#!/usr/bin/env python3
"""Writes the designer .resx of 009 forms (src/<Form>.resx) with the keys their
ComponentResourceManager asks for: images as blank 16x16 PNG placeholders, image lists as an empty
ImageListStreamer. Usage: designer_resx.py Form1 [Form2 ...]; an existing .resx is left alone."""
import re,sys,os,zlib,struct,base64,glob
SRC=os.path.join(os.path.dirname(os.path.abspath(__file__)),'..','src')
blob=re.search(r'<data name="ImageList1.ImageStream"[^>]*><value>([^<]+)</value>',open(SRC+'/FindTmtCitiesForm.resx').read()).group(1)
# That stream holds one blank 16x16 image in a 64x16 strip (room for four): its header is made to count four,
# as many as the designers name (SetKeyName 0-3). The data is RLE (count, byte) after 'MSFt'.
def four(blob):
    b=base64.b64decode(blob); i=b.index(b'MSFt'); n=struct.unpack('<i',b[i-5:i-1])[0]; e=b[i+4:i+n]
    d=bytearray(b''.join(bytes([e[k+1]])*e[k] for k in range(0,len(e)-1,2))); d[4:8]=struct.pack('<HH',4,4)
    r=bytearray(); k=0
    while k<len(d):
        c=1
        while k+c<len(d) and d[k+c]==d[k] and c<255: c+=1
        r+=bytes([c,d[k]]); k+=c
    data=b'MSFt'+bytes(r)
    return base64.b64encode(b[:i-5]+struct.pack('<i',len(data))+b[i-1:i]+data+b[i+n:]).decode()
blob=four(blob)
def png(w=16,h=16):
    raw=b''.join(b'\x00'+b'\x00\x00\x00\x00'*w for _ in range(h))
    def ch(t,d): return struct.pack('>I',len(d))+t+d+struct.pack('>I',zlib.crc32(t+d)&0xffffffff)
    return b'\x89PNG\r\n\x1a\n'+ch(b'IHDR',struct.pack('>IIBBBBB',w,h,8,6,0,0,0))+ch(b'IDAT',zlib.compress(raw))+ch(b'IEND',b'')
P=base64.b64encode(png()).decode()
head=open(SRC+'/My/Resources/Resources.resx').read()
head=head[:head.find('<data ')]
for form in sys.argv[1:]:
    keys=set()
    for f in glob.glob(SRC+'/'+form+'*.vb'):
        if not re.match(re.escape(form)+r'(\.\w+)?\.[Dd]esigner\.vb$',os.path.basename(f)): continue
        keys|=set(re.findall(r'resources\.GetObject\("([^"]+)"\)',open(f,encoding='utf-8-sig').read()))
    body=''
    for k in sorted(keys):
        if k.endswith('.ImageStream'):
            body+='<data name="%s" mimetype="application/x-microsoft.net.object.binary.base64"><value>%s</value></data>\n'%(k,blob)
        else:
            body+='<data name="%s" type="System.Drawing.Bitmap, System.Drawing, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" mimetype="application/x-microsoft.net.object.bytearray.base64"><value>%s</value></data>\n'%(k,P)
    out=SRC+'/'+form+'.resx'
    if os.path.exists(out): print('exists',out); continue
    open(out,'w').write(head+body+'</root>\n'); print(form,sorted(keys))
