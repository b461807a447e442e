// The page's browser side in headless Chromium, signed in through the sign-in stand-in, against the
// site that scripts/serve.sh serves (SITE_URL, else localhost:8088) and its database.
const { test, before, after } = require('node:test');
const assert = require('node:assert');
const { execFileSync } = require('node:child_process');
const { chromium } = require('playwright-core');

const site = process.env.SITE_URL || 'http://localhost:8088';
let browser, page;

function sql(statement) {
  return execFileSync('psql', ['-h', 'localhost', '-p', '55432', '-U', 'postgres', '-d', 'cas', '-qAt', '-c', statement]).toString().trim();
}

// Runs an action that posts back, and waits until the page has taken the answer.
async function postBack(action) {
  await Promise.all([page.waitForResponse(r => r.request().method() === 'POST'), action()]);
  await page.waitForFunction(() => !Sys.WebForms.PageRequestManager.getInstance().get_isInAsyncPostBack());
}

const rows = () => page.$$eval('#tblPendingSurgeryRequisition tbody tr', trs => trs.map(tr => tr.cells[3].textContent.trim()));
const alertText = () => page.textContent('#divAlert');

before(async () => {
  sql('TRUNCATE PATSURREQMAST, APPSETTINGS, PATINFECTION');
  sql(`INSERT INTO PATSURREQMAST (SR_SLNOUQ, SR_SLNO, PT_NO, PTC_PTNAME, IP_NO, PTC_TYPE, RQ_DATE, RQ_SURDATE, RQ_STATUS, SRC_DESC) VALUES
       ('1', '100', 'MH00000001', 'ANNA', 'MH26000001', 'VV', CURRENT_DATE, CURRENT_DATE + 1, 'R', 'KNEE REPLACEMENT'),
       ('2', '101', 'MH00000045', 'BOB', NULL, 'VI', CURRENT_DATE, CURRENT_DATE + 2, 'A', 'HERNIA REPAIR'),
       ('3', '102', 'MH00000002', 'CARL', 'MH26000045', NULL, CURRENT_DATE, CURRENT_DATE + 3, 'R', 'APPENDECTOMY')`);
  browser = await chromium.launch({
    executablePath: '/usr/bin/chromium',
    args: ['--no-sandbox', '--disable-gpu', '--disable-quic', '--no-first-run', '--disable-background-networking',
      '--disable-component-update', '--disable-sync'],
  });
  page = await browser.newPage();
  await page.goto(site + '/SignIn.aspx');
  await page.fill('#txtUserCode', 'U1');
  await page.fill('#txtHoCode', 'MH');
  await Promise.all([page.waitForURL(/THPendingSurRequisition/), page.click('#btnSignIn')]);
});

after(async () => browser && browser.close());

test('the page shows the requisitions as a data table', async () => {
  assert.deepStrictEqual((await rows()).sort(), ['ANNA', 'BOB', 'CARL']);
  assert.ok(await page.$('#tblPendingSurgeryRequisition_filter'), 'DataTables adds its search box');
});

test('a tile narrows the list to its requests', async () => {
  await postBack(() => page.click('.IPSUM'));
  assert.deepStrictEqual((await rows()).sort(), ['ANNA', 'CARL']);
  assert.ok(await page.$('.IPSUB.SummaryActive'));
  await postBack(() => page.click('#DivTot'));
  assert.strictEqual((await rows()).length, 3);
});

test('Search and Enter in a search box run the search', async () => {
  await page.fill('[id$=_txtPtName]', 'BOB');
  await postBack(() => page.click('[id$=_btnSearch]'));
  assert.deepStrictEqual(await rows(), ['BOB']);
  await page.fill('[id$=_txtPtName]', '');
  await page.fill('[id$=_txtSurgery]', 'KNEE');
  await postBack(() => page.press('[id$=_txtSurgery]', 'Enter'));
  assert.deepStrictEqual(await rows(), ['ANNA']);
  await page.fill('[id$=_txtSurgery]', '');
  await postBack(() => page.press('[id$=_txtSurgery]', 'Enter'));
  await page.selectOption('[id$=_cmbWiseSelection]', 'IP');
  assert.strictEqual(await page.getAttribute('[id$=_txtID]', 'placeholder'), 'IP #');
  await page.selectOption('[id$=_cmbWiseSelection]', 'PW');
  assert.strictEqual(await page.getAttribute('[id$=_txtID]', 'placeholder'), 'Patient ID');
});

test('a status chosen from the list is saved with the remark', async () => {
  const row = page.locator('#tblPendingSurgeryRequisition tbody tr', { hasText: 'BOB' });
  await row.locator('.txtStatus').click();
  await page.click('#DivPatDisesList >> text=Cancelled');
  assert.strictEqual(await row.locator('.txtStatus').inputValue(), 'Cancelled');
  await page.fill('[id$=_txtremarks]', 'patient declined');
  await postBack(() => page.click('[id$=_btnSave]'));
  assert.strictEqual(await alertText(), 'Info: Data saved successfully');
  await page.click('#divAlert');
  assert.strictEqual(sql("SELECT RQ_STATUS || '|' || RQ_REMARKS FROM PATSURREQMAST WHERE SR_SLNO = '101'"), 'C|patient declined');
  assert.strictEqual(sql("SELECT COUNT(*) FROM PATSURREQMAST WHERE RQ_REMARKS IS NOT NULL"), '1');
  assert.deepStrictEqual((await rows()).sort(), ['ANNA', 'CARL']);
});

test('an invalid date shows its warning', async () => {
  await page.fill('[id$=_txtFdate]', '31/02/2026');
  await postBack(() => page.click('[id$=_btnSearchDate]'));
  assert.strictEqual(await alertText(), 'Warning: Invalid from date');
});
